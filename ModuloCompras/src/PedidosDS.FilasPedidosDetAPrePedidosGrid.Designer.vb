Option Strict Off
Option Explicit On

Partial Public Class PedidosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PedidosDetDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cantidadPedidaSinCargo() As Decimal
            Get
                Return CType(Me(Me.tablePedidosDetDT.cantidadPedidaSinCargoColumn),Decimal)
            End Get
            Set
                Me(Me.tablePedidosDetDT.cantidadPedidaSinCargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cantidadSurtida() As Decimal
            Get
                Return CType(Me(Me.tablePedidosDetDT.cantidadSurtidaColumn),Decimal)
            End Get
            Set
                Me(Me.tablePedidosDetDT.cantidadSurtidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property precioUnitario() As Decimal
            Get
                Return CType(Me(Me.tablePedidosDetDT.precioUnitarioColumn),Decimal)
            End Get
            Set
                Me(Me.tablePedidosDetDT.precioUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property importeOferta() As Decimal
            Get
                Return CType(Me(Me.tablePedidosDetDT.importeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tablePedidosDetDT.importeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property porcentajeOferta() As Decimal
            Get
                Return CType(Me(Me.tablePedidosDetDT.porcentajeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tablePedidosDetDT.porcentajeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property importeFinanciero() As Decimal
            Get
                Return CType(Me(Me.tablePedidosDetDT.importeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tablePedidosDetDT.importeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property porcentajeFinanciero() As Decimal
            Get
                Return CType(Me(Me.tablePedidosDetDT.porcentajeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tablePedidosDetDT.porcentajeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoTasaIVA() As Short
            Get
                Return CType(Me(Me.tablePedidosDetDT.codigoTasaIVAColumn),Short)
            End Get
            Set
                Me(Me.tablePedidosDetDT.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property importeIVA() As Decimal
            Get
                Return CType(Me(Me.tablePedidosDetDT.importeIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tablePedidosDetDT.importeIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tasaIVA() As Decimal
            Get
                Return CType(Me(Me.tablePedidosDetDT.tasaIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tablePedidosDetDT.tasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property estatus() As String
            Get
                Return CType(Me(Me.tablePedidosDetDT.estatusColumn),String)
            End Get
            Set
                Me(Me.tablePedidosDetDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property porcentajeBonificacion() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePedidosDetDT.porcentajeBonificacionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeBonificacion' in table 'PedidosDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePedidosDetDT.porcentajeBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsporcentajeBonificacionNull() As Boolean
            Return Me.IsNull(Me.tablePedidosDetDT.porcentajeBonificacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetporcentajeBonificacionNull()
            Me(Me.tablePedidosDetDT.porcentajeBonificacionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class PrepedidosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tablePrepedidosDT As PrepedidosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePrepedidosDT = CType(Me.Table,PrepedidosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fechaPrepedido() As Date
            Get
                Return CType(Me(Me.tablePrepedidosDT.fechaPrepedidoColumn),Date)
            End Get
            Set
                Me(Me.tablePrepedidosDT.fechaPrepedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tipoPedido() As String
            Get
                Return CType(Me(Me.tablePrepedidosDT.tipoPedidoColumn),String)
            End Get
            Set
                Me(Me.tablePrepedidosDT.tipoPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tablePrepedidosDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tablePrepedidosDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tablePrepedidosDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tablePrepedidosDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property renglon() As Integer
            Get
                Return CType(Me(Me.tablePrepedidosDT.renglonColumn),Integer)
            End Get
            Set
                Me(Me.tablePrepedidosDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tablePrepedidosDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tablePrepedidosDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cantidadPedida() As Decimal
            Get
                Return CType(Me(Me.tablePrepedidosDT.cantidadPedidaColumn),Decimal)
            End Get
            Set
                Me(Me.tablePrepedidosDT.cantidadPedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cantidadPedidaConCargo() As Decimal
            Get
                Return CType(Me(Me.tablePrepedidosDT.cantidadPedidaConCargoColumn),Decimal)
            End Get
            Set
                Me(Me.tablePrepedidosDT.cantidadPedidaConCargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property cantidadPedidaSinCargo() As Decimal
            Get
                Return CType(Me(Me.tablePrepedidosDT.cantidadPedidaSinCargoColumn),Decimal)
            End Get
            Set
                Me(Me.tablePrepedidosDT.cantidadPedidaSinCargoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property precioFarmacia() As Decimal
            Get
                Return CType(Me(Me.tablePrepedidosDT.precioFarmaciaColumn),Decimal)
            End Get
            Set
                Me(Me.tablePrepedidosDT.precioFarmaciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property porcentajeOferta() As Decimal
            Get
                Return CType(Me(Me.tablePrepedidosDT.porcentajeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tablePrepedidosDT.porcentajeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property porcentajeFinanciero() As Decimal
            Get
                Return CType(Me(Me.tablePrepedidosDT.porcentajeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tablePrepedidosDT.porcentajeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property tipoPrecioOferta() As String
            Get
                Return CType(Me(Me.tablePrepedidosDT.tipoPrecioOfertaColumn),String)
            End Get
            Set
                Me(Me.tablePrepedidosDT.tipoPrecioOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property porcentajeBonificacion() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrepedidosDT.porcentajeBonificacionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeBonificacion' in table 'PrePedidosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrepedidosDT.porcentajeBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsporcentajeBonificacionNull() As Boolean
            Return Me.IsNull(Me.tablePrepedidosDT.porcentajeBonificacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetporcentajeBonificacionNull()
            Me(Me.tablePrepedidosDT.porcentajeBonificacionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ListadoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoDT As ListadoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoDT = CType(Me.Table,ListadoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property folioPedido() As String
            Get
                Return CType(Me(Me.tableListadoDT.folioPedidoColumn),String)
            End Get
            Set
                Me(Me.tableListadoDT.folioPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableListadoDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableListadoDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableListadoDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableListadoDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property fechaPedido() As Date
            Get
                Try 
                    Return CType(Me(Me.tableListadoDT.fechaPedidoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaPedido' in table 'ListadoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoDT.fechaPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property nombreProveedor() As String
            Get
                Return CType(Me(Me.tableListadoDT.nombreProveedorColumn),String)
            End Get
            Set
                Me(Me.tableListadoDT.nombreProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsfechaPedidoNull() As Boolean
            Return Me.IsNull(Me.tableListadoDT.fechaPedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetfechaPedidoNull()
            Me(Me.tableListadoDT.fechaPedidoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class PrePedidosGridDTRow
        Inherits Global.System.Data.DataRow
        
        Private tablePrePedidosGridDT As PrePedidosGridDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePrePedidosGridDT = CType(Me.Table,PrePedidosGridDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'PrePedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tablePrePedidosGridDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tablePrePedidosGridDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property descripcionProducto() As String
            Get
                Return CType(Me(Me.tablePrePedidosGridDT.descripcionProductoColumn),String)
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property pedir() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.pedirColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pedir' in table 'PrePedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.pedirColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'PrePedidosGridDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property nombreProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.nombreProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreProveedor' in table 'PrePedidosGridDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.nombreProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property precioUnitario() As Decimal
            Get
                Return CType(Me(Me.tablePrePedidosGridDT.precioUnitarioColumn),Decimal)
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.precioUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property codigoTasaIVA() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.codigoTasaIVAColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoTasaIVA' in table 'PrePedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.codigoTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property importeIVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.importeIVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeIVA' in table 'PrePedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.importeIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property porcentajeTasaIVA() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.porcentajeTasaIVAColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeTasaIVA' in table 'PrePedidosGridDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.porcentajeTasaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property existenciaActual() As Decimal
            Get
                Return CType(Me(Me.tablePrePedidosGridDT.existenciaActualColumn),Decimal)
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.existenciaActualColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property optimo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.optimoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'optimo' in table 'PrePedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.optimoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property sugerido() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.sugeridoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sugerido' in table 'PrePedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.sugeridoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property precioFarmacia() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.precioFarmaciaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFarmacia' in table 'PrePedidosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.precioFarmaciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property precioUnitarioCompra() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.precioUnitarioCompraColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioUnitarioCompra' in table 'PrePedidosGridDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.precioUnitarioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property porcentajeBonificacion() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePrePedidosGridDT.porcentajeBonificacionColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeBonificacion' in table 'PrePedidosGridDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrePedidosGridDT.porcentajeBonificacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoSucursalNull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.codigoSucursalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoSucursalNull()
            Me(Me.tablePrePedidosGridDT.codigoSucursalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IspedirNull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.pedirColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetpedirNull()
            Me(Me.tablePrePedidosGridDT.pedirColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tablePrePedidosGridDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsnombreProveedorNull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.nombreProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetnombreProveedorNull()
            Me(Me.tablePrePedidosGridDT.nombreProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IscodigoTasaIVANull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.codigoTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetcodigoTasaIVANull()
            Me(Me.tablePrePedidosGridDT.codigoTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsimporteIVANull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.importeIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetimporteIVANull()
            Me(Me.tablePrePedidosGridDT.importeIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsporcentajeTasaIVANull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.porcentajeTasaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetporcentajeTasaIVANull()
            Me(Me.tablePrePedidosGridDT.porcentajeTasaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsoptimoNull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.optimoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetoptimoNull()
            Me(Me.tablePrePedidosGridDT.optimoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IssugeridoNull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.sugeridoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetsugeridoNull()
            Me(Me.tablePrePedidosGridDT.sugeridoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsprecioFarmaciaNull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.precioFarmaciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetprecioFarmaciaNull()
            Me(Me.tablePrePedidosGridDT.precioFarmaciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsprecioUnitarioCompraNull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.precioUnitarioCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetprecioUnitarioCompraNull()
            Me(Me.tablePrePedidosGridDT.precioUnitarioCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsporcentajeBonificacionNull() As Boolean
            Return Me.IsNull(Me.tablePrePedidosGridDT.porcentajeBonificacionColumn)
        End Function
        
    End Class
    
End Class
