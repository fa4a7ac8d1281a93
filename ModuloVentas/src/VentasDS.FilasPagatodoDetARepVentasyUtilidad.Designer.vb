Option Strict Off
Option Explicit On

Partial Public Class VentasDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PagatodoDetDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaHoraTransaccion() As Date
            Get
                Return CType(Me(Me.tablePagatodoDetDT.fechaHoraTransaccionColumn),Date)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.fechaHoraTransaccionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property referencia() As String
            Get
                Return CType(Me(Me.tablePagatodoDetDT.referenciaColumn),String)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.referenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property confirmacion() As String
            Get
                Return CType(Me(Me.tablePagatodoDetDT.confirmacionColumn),String)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.confirmacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioNIP() As String
            Get
                Return CType(Me(Me.tablePagatodoDetDT.folioNIPColumn),String)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.folioNIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Double
            Get
                Return CType(Me(Me.tablePagatodoDetDT.importeColumn),Double)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property idCliente() As String
            Get
                Return CType(Me(Me.tablePagatodoDetDT.idClienteColumn),String)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.idClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noSecUnico() As String
            Get
                Return CType(Me(Me.tablePagatodoDetDT.noSecUnicoColumn),String)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.noSecUnicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noSecUnicoPT() As String
            Get
                Return CType(Me(Me.tablePagatodoDetDT.noSecUnicoPTColumn),String)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.noSecUnicoPTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property noFactura() As String
            Get
                Return CType(Me(Me.tablePagatodoDetDT.noFacturaColumn),String)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.noFacturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRespuesta() As String
            Get
                Return CType(Me(Me.tablePagatodoDetDT.codigoRespuestaColumn),String)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.codigoRespuestaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cargoXServicio() As Double
            Get
                Return CType(Me(Me.tablePagatodoDetDT.cargoXServicioColumn),Double)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.cargoXServicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IVAcargoXServicio() As Double
            Get
                Return CType(Me(Me.tablePagatodoDetDT.IVAcargoXServicioColumn),Double)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.IVAcargoXServicioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NIPContingencia() As Boolean
            Get
                Return CType(Me(Me.tablePagatodoDetDT.NIPContingenciaColumn),Boolean)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.NIPContingenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReversoDevol() As Boolean
            Get
                Return CType(Me(Me.tablePagatodoDetDT.ReversoDevolColumn),Boolean)
            End Get
            Set
                Me(Me.tablePagatodoDetDT.ReversoDevolColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReporteVentasDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableReporteVentasDT As ReporteVentasDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReporteVentasDT = CType(Me.Table,ReporteVentasDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteVentasDT.folioVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioVenta' in table 'ReporteVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteVentasDT.folioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaVenta() As Date
            Get
                Try 
                    Return CType(Me(Me.tableReporteVentasDT.fechaVentaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaVenta' in table 'ReporteVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteVentasDT.fechaVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteVentasDT.tipoVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoVenta' in table 'ReporteVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteVentasDT.tipoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteVentasDT.nombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreCliente' in table 'ReporteVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteVentasDT.nombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuarioCajero() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteVentasDT.codigoUsuarioCajeroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuarioCajero' in table 'ReporteVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteVentasDT.codigoUsuarioCajeroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubTotal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporteVentasDT.SubTotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubTotal' in table 'ReporteVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteVentasDT.SubTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IVA() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporteVentasDT.IVAColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IVA' in table 'ReporteVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteVentasDT.IVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Total() As Double
            Get
                Try 
                    Return CType(Me(Me.tableReporteVentasDT.TotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Total' in table 'ReporteVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteVentasDT.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeDescuento() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteVentasDT.importeDescuentoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeDescuento' in table 'ReporteVentasDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteVentasDT.importeDescuentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioVentaNull() As Boolean
            Return Me.IsNull(Me.tableReporteVentasDT.folioVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioVentaNull()
            Me(Me.tableReporteVentasDT.folioVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaVentaNull() As Boolean
            Return Me.IsNull(Me.tableReporteVentasDT.fechaVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaVentaNull()
            Me(Me.tableReporteVentasDT.fechaVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoVentaNull() As Boolean
            Return Me.IsNull(Me.tableReporteVentasDT.tipoVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoVentaNull()
            Me(Me.tableReporteVentasDT.tipoVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreClienteNull() As Boolean
            Return Me.IsNull(Me.tableReporteVentasDT.nombreClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreClienteNull()
            Me(Me.tableReporteVentasDT.nombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioCajeroNull() As Boolean
            Return Me.IsNull(Me.tableReporteVentasDT.codigoUsuarioCajeroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioCajeroNull()
            Me(Me.tableReporteVentasDT.codigoUsuarioCajeroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubTotalNull() As Boolean
            Return Me.IsNull(Me.tableReporteVentasDT.SubTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubTotalNull()
            Me(Me.tableReporteVentasDT.SubTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIVANull() As Boolean
            Return Me.IsNull(Me.tableReporteVentasDT.IVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIVANull()
            Me(Me.tableReporteVentasDT.IVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalNull() As Boolean
            Return Me.IsNull(Me.tableReporteVentasDT.TotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalNull()
            Me(Me.tableReporteVentasDT.TotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteDescuentoNull() As Boolean
            Return Me.IsNull(Me.tableReporteVentasDT.importeDescuentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteDescuentoNull()
            Me(Me.tableReporteVentasDT.importeDescuentoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RepVentasyUtilidadDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableRepVentasyUtilidadDT As RepVentasyUtilidadDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRepVentasyUtilidadDT = CType(Me.Table,RepVentasyUtilidadDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableRepVentasyUtilidadDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'RepVentasyUtilidadDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepVentasyUtilidadDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableRepVentasyUtilidadDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'RepVentasyUtilidadDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepVentasyUtilidadDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRepVentasyUtilidadDT.cantidadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'RepVentasyUtilidadDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepVentasyUtilidadDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ventaNeta() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRepVentasyUtilidadDT.ventaNetaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ventaNeta' in table 'RepVentasyUtilidadDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepVentasyUtilidadDT.ventaNetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoTotal() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRepVentasyUtilidadDT.costoTotalColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoTotal' in table 'RepVentasyUtilidadDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepVentasyUtilidadDT.costoTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property diferencia() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRepVentasyUtilidadDT.diferenciaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'diferencia' in table 'RepVentasyUtilidadDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepVentasyUtilidadDT.diferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property utilidad() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRepVentasyUtilidadDT.utilidadColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'utilidad' in table 'RepVentasyUtilidadDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRepVentasyUtilidadDT.utilidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableRepVentasyUtilidadDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableRepVentasyUtilidadDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableRepVentasyUtilidadDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableRepVentasyUtilidadDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableRepVentasyUtilidadDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableRepVentasyUtilidadDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsventaNetaNull() As Boolean
            Return Me.IsNull(Me.tableRepVentasyUtilidadDT.ventaNetaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetventaNetaNull()
            Me(Me.tableRepVentasyUtilidadDT.ventaNetaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoTotalNull() As Boolean
            Return Me.IsNull(Me.tableRepVentasyUtilidadDT.costoTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoTotalNull()
            Me(Me.tableRepVentasyUtilidadDT.costoTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdiferenciaNull() As Boolean
            Return Me.IsNull(Me.tableRepVentasyUtilidadDT.diferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdiferenciaNull()
            Me(Me.tableRepVentasyUtilidadDT.diferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsutilidadNull() As Boolean
            Return Me.IsNull(Me.tableRepVentasyUtilidadDT.utilidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetutilidadNull()
            Me(Me.tableRepVentasyUtilidadDT.utilidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ventasSeguimientoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableventasSeguimientoDT As ventasSeguimientoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableventasSeguimientoDT = CType(Me.Table,ventasSeguimientoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tableventasSeguimientoDT.folioVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioVenta' in table 'ventasSeguimientoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasSeguimientoDT.folioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableventasSeguimientoDT.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'ventasSeguimientoDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableventasSeguimientoDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableventasSeguimientoDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'ventasSeguimientoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasSeguimientoDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableventasSeguimientoDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'ventasSeguimientoDT' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableventasSeguimientoDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property receta() As String
            Get
                Try 
                    Return CType(Me(Me.tableventasSeguimientoDT.recetaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'receta' in table 'ventasSeguimientoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasSeguimientoDT.recetaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cedula() As String
            Get
                Try 
                    Return CType(Me(Me.tableventasSeguimientoDT.cedulaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cedula' in table 'ventasSeguimientoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasSeguimientoDT.cedulaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreMedico() As String
            Get
                Try 
                    Return CType(Me(Me.tableventasSeguimientoDT.nombreMedicoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreMedico' in table 'ventasSeguimientoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasSeguimientoDT.nombreMedicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property domicilioDoctor() As String
            Get
                Try 
                    Return CType(Me(Me.tableventasSeguimientoDT.domicilioDoctorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'domicilioDoctor' in table 'ventasSeguimientoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableventasSeguimientoDT.domicilioDoctorColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
