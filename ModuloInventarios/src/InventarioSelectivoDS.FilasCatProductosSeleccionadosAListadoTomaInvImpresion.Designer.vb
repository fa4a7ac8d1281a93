Partial Public Class InventarioSelectivoDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class catProductosSeleccionadosDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoPrecio() As String
            Get
                Return CType(Me(Me.tablecatProductosSeleccionadosDT.tipoPrecioColumn),String)
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.tipoPrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFinalVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablecatProductosSeleccionadosDT.precioFinalVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFinalVenta' in table 'catProductosSeleccionadosDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.precioFinalVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublicoVenta() As Decimal
            Get
                Return CType(Me(Me.tablecatProductosSeleccionadosDT.precioPublicoVentaColumn),Decimal)
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.precioPublicoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFarmaciaCompra() As Decimal
            Get
                Return CType(Me(Me.tablecatProductosSeleccionadosDT.precioFarmaciaCompraColumn),Decimal)
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.precioFarmaciaCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ultimoCosto() As Decimal
            Get
                Return CType(Me(Me.tablecatProductosSeleccionadosDT.ultimoCostoColumn),Decimal)
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.ultimoCostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property recalcularOptimo() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablecatProductosSeleccionadosDT.recalcularOptimoColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'recalcularOptimo' in table 'catProductosSeleccionadosDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.recalcularOptimoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUbicacion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecatProductosSeleccionadosDT.codigoUbicacionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUbicacion' in table 'catProductosSeleccionadosDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.codigoUbicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoDepartamento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablecatProductosSeleccionadosDT.codigoDepartamentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoDepartamento' in table 'catProductosSeleccionadosDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.codigoDepartamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property caducidad() As Byte
            Get
                Try 
                    Return CType(Me(Me.tablecatProductosSeleccionadosDT.caducidadColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caducidad' in table 'catProductosSeleccionadosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.caducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tablecatProductosSeleccionadosDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'catProductosSeleccionadosDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecatProductosSeleccionadosDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFinalVentaNull() As Boolean
            Return Me.IsNull(Me.tablecatProductosSeleccionadosDT.precioFinalVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFinalVentaNull()
            Me(Me.tablecatProductosSeleccionadosDT.precioFinalVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrecalcularOptimoNull() As Boolean
            Return Me.IsNull(Me.tablecatProductosSeleccionadosDT.recalcularOptimoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrecalcularOptimoNull()
            Me(Me.tablecatProductosSeleccionadosDT.recalcularOptimoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUbicacionNull() As Boolean
            Return Me.IsNull(Me.tablecatProductosSeleccionadosDT.codigoUbicacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUbicacionNull()
            Me(Me.tablecatProductosSeleccionadosDT.codigoUbicacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoDepartamentoNull() As Boolean
            Return Me.IsNull(Me.tablecatProductosSeleccionadosDT.codigoDepartamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoDepartamentoNull()
            Me(Me.tablecatProductosSeleccionadosDT.codigoDepartamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscaducidadNull() As Boolean
            Return Me.IsNull(Me.tablecatProductosSeleccionadosDT.caducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcaducidadNull()
            Me(Me.tablecatProductosSeleccionadosDT.caducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tablecatProductosSeleccionadosDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tablecatProductosSeleccionadosDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductosCodigosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableProductosCodigosDT As ProductosCodigosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProductosCodigosDT = CType(Me.Table,ProductosCodigosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableProductosCodigosDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableProductosCodigosDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableProductosCodigosDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableProductosCodigosDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Short
            Get
                Return CType(Me(Me.tableProductosCodigosDT.renglonColumn),Short)
            End Get
            Set
                Me(Me.tableProductosCodigosDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As Short
            Get
                Return CType(Me(Me.tableProductosCodigosDT.unidadColumn),Short)
            End Get
            Set
                Me(Me.tableProductosCodigosDT.unidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoPedido() As Boolean
            Get
                Return CType(Me(Me.tableProductosCodigosDT.codigoPedidoColumn),Boolean)
            End Get
            Set
                Me(Me.tableProductosCodigosDT.codigoPedidoColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class productosListadoArticulosSeleccionadoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableproductosListadoArticulosSeleccionadoDT As productosListadoArticulosSeleccionadoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableproductosListadoArticulosSeleccionadoDT = CType(Me.Table,productosListadoArticulosSeleccionadoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableproductosListadoArticulosSeleccionadoDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'productosListadoArticulosSeleccionad"& _ 
                            "oDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosListadoArticulosSeleccionadoDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableproductosListadoArticulosSeleccionadoDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'productosListadoArticulosSeleccion"& _ 
                            "adoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosListadoArticulosSeleccionadoDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableproductosListadoArticulosSeleccionadoDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'productosListadoArticulosSelecci"& _ 
                            "onadoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosListadoArticulosSeleccionadoDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ubicacionInventario() As String
            Get
                Try 
                    Return CType(Me(Me.tableproductosListadoArticulosSeleccionadoDT.ubicacionInventarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ubicacionInventario' in table 'productosListadoArticulosSelecci"& _ 
                            "onadoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosListadoArticulosSeleccionadoDT.ubicacionInventarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaFisica() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableproductosListadoArticulosSeleccionadoDT.existenciaFisicaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaFisica' in table 'productosListadoArticulosSeleccion"& _ 
                            "adoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosListadoArticulosSeleccionadoDT.existenciaFisicaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CapturaAbortada() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableproductosListadoArticulosSeleccionadoDT.CapturaAbortadaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CapturaAbortada' in table 'productosListadoArticulosSeleccion"& _ 
                            "adoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosListadoArticulosSeleccionadoDT.CapturaAbortadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoLeido() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableproductosListadoArticulosSeleccionadoDT.NoLeidoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NoLeido' in table 'productosListadoArticulosSeleccionadoDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableproductosListadoArticulosSeleccionadoDT.NoLeidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableproductosListadoArticulosSeleccionadoDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableproductosListadoArticulosSeleccionadoDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableproductosListadoArticulosSeleccionadoDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableproductosListadoArticulosSeleccionadoDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableproductosListadoArticulosSeleccionadoDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableproductosListadoArticulosSeleccionadoDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsubicacionInventarioNull() As Boolean
            Return Me.IsNull(Me.tableproductosListadoArticulosSeleccionadoDT.ubicacionInventarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetubicacionInventarioNull()
            Me(Me.tableproductosListadoArticulosSeleccionadoDT.ubicacionInventarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaFisicaNull() As Boolean
            Return Me.IsNull(Me.tableproductosListadoArticulosSeleccionadoDT.existenciaFisicaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaFisicaNull()
            Me(Me.tableproductosListadoArticulosSeleccionadoDT.existenciaFisicaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCapturaAbortadaNull() As Boolean
            Return Me.IsNull(Me.tableproductosListadoArticulosSeleccionadoDT.CapturaAbortadaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCapturaAbortadaNull()
            Me(Me.tableproductosListadoArticulosSeleccionadoDT.CapturaAbortadaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoLeidoNull() As Boolean
            Return Me.IsNull(Me.tableproductosListadoArticulosSeleccionadoDT.NoLeidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoLeidoNull()
            Me(Me.tableproductosListadoArticulosSeleccionadoDT.NoLeidoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ArticulosIncidentesOsinLecturaDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableArticulosIncidentesOsinLecturaDT As ArticulosIncidentesOsinLecturaDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableArticulosIncidentesOsinLecturaDT = CType(Me.Table,ArticulosIncidentesOsinLecturaDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoIncidencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableArticulosIncidentesOsinLecturaDT.tipoIncidenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoIncidencia' in table 'ArticulosIncidentesOsinLecturaDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArticulosIncidentesOsinLecturaDT.tipoIncidenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableArticulosIncidentesOsinLecturaDT.CodigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CodigoRelacionado' in table 'ArticulosIncidentesOsinLecturaDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArticulosIncidentesOsinLecturaDT.CodigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableArticulosIncidentesOsinLecturaDT.DescripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DescripcionProducto' in table 'ArticulosIncidentesOsinLecturaD"& _ 
                            "T' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArticulosIncidentesOsinLecturaDT.DescripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CantidadLeida() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableArticulosIncidentesOsinLecturaDT.CantidadLeidaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CantidadLeida' in table 'ArticulosIncidentesOsinLecturaDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableArticulosIncidentesOsinLecturaDT.CantidadLeidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoIncidenciaNull() As Boolean
            Return Me.IsNull(Me.tableArticulosIncidentesOsinLecturaDT.tipoIncidenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoIncidenciaNull()
            Me(Me.tableArticulosIncidentesOsinLecturaDT.tipoIncidenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableArticulosIncidentesOsinLecturaDT.CodigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodigoRelacionadoNull()
            Me(Me.tableArticulosIncidentesOsinLecturaDT.CodigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableArticulosIncidentesOsinLecturaDT.DescripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescripcionProductoNull()
            Me(Me.tableArticulosIncidentesOsinLecturaDT.DescripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCantidadLeidaNull() As Boolean
            Return Me.IsNull(Me.tableArticulosIncidentesOsinLecturaDT.CantidadLeidaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCantidadLeidaNull()
            Me(Me.tableArticulosIncidentesOsinLecturaDT.CantidadLeidaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ListadoTomaInvImpresionDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoTomaInvImpresionDT As ListadoTomaInvImpresionDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoTomaInvImpresionDT = CType(Me.Table,ListadoTomaInvImpresionDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoEan() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoTomaInvImpresionDT.codigoEanColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoEan' in table 'ListadoTomaInvImpresionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoTomaInvImpresionDT.codigoEanColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoTomaInvImpresionDT.DescripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Descripcion' in table 'ListadoTomaInvImpresionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoTomaInvImpresionDT.DescripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Familia() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoTomaInvImpresionDT.FamiliaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Familia' in table 'ListadoTomaInvImpresionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoTomaInvImpresionDT.FamiliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoEanNull() As Boolean
            Return Me.IsNull(Me.tableListadoTomaInvImpresionDT.codigoEanColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoEanNull()
            Me(Me.tableListadoTomaInvImpresionDT.codigoEanColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescripcionNull() As Boolean
            Return Me.IsNull(Me.tableListadoTomaInvImpresionDT.DescripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescripcionNull()
            Me(Me.tableListadoTomaInvImpresionDT.DescripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
