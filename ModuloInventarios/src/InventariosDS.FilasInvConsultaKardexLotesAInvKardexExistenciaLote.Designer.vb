Partial Public Class InventariosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class invKardexLotesDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Long
            Get
                Try 
                    Return CType(Me(Me.tableinvKardexLotesDT.cantidadColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'invKardexLotesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvKardexLotesDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fecha() As Date
            Get
                Return CType(Me(Me.tableinvKardexLotesDT.fechaColumn),Date)
            End Get
            Set
                Me(Me.tableinvKardexLotesDT.fechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoAfectacionNull() As Boolean
            Return Me.IsNull(Me.tableinvKardexLotesDT.tipoAfectacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoAfectacionNull()
            Me(Me.tableinvKardexLotesDT.tipoAfectacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableinvKardexLotesDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableinvKardexLotesDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class invConsultaKardexLotesDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvConsultaKardexLotesDT As invConsultaKardexLotesDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvConsultaKardexLotesDT = CType(Me.Table,invConsultaKardexLotesDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioMovimiento() As String
            Get
                Return CType(Me(Me.tableinvConsultaKardexLotesDT.folioMovimientoColumn),String)
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.folioMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableinvConsultaKardexLotesDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableinvConsultaKardexLotesDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroLote() As String
            Get
                Return CType(Me(Me.tableinvConsultaKardexLotesDT.numeroLoteColumn),String)
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.numeroLoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCaducidad() As Date
            Get
                Return CType(Me(Me.tableinvConsultaKardexLotesDT.fechaCaducidadColumn),Date)
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.fechaCaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaInicial() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvConsultaKardexLotesDT.existenciaInicialColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaInicial' in table 'invConsultaKardexLotesDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.existenciaInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Entrada() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvConsultaKardexLotesDT.EntradaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Entrada' in table 'invConsultaKardexLotesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.EntradaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Salida() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvConsultaKardexLotesDT.SalidaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Salida' in table 'invConsultaKardexLotesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.SalidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaFinal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvConsultaKardexLotesDT.existenciaFinalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaFinal' in table 'invConsultaKardexLotesDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.existenciaFinalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoAfectacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvConsultaKardexLotesDT.tipoAfectacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoAfectacion' in table 'invConsultaKardexLotesDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.tipoAfectacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvConsultaKardexLotesDT.cantidadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'invConsultaKardexLotesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fecha() As Date
            Get
                Return CType(Me(Me.tableinvConsultaKardexLotesDT.fechaColumn),Date)
            End Get
            Set
                Me(Me.tableinvConsultaKardexLotesDT.fechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaInicialNull() As Boolean
            Return Me.IsNull(Me.tableinvConsultaKardexLotesDT.existenciaInicialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaInicialNull()
            Me(Me.tableinvConsultaKardexLotesDT.existenciaInicialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEntradaNull() As Boolean
            Return Me.IsNull(Me.tableinvConsultaKardexLotesDT.EntradaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEntradaNull()
            Me(Me.tableinvConsultaKardexLotesDT.EntradaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalidaNull() As Boolean
            Return Me.IsNull(Me.tableinvConsultaKardexLotesDT.SalidaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalidaNull()
            Me(Me.tableinvConsultaKardexLotesDT.SalidaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaFinalNull() As Boolean
            Return Me.IsNull(Me.tableinvConsultaKardexLotesDT.existenciaFinalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaFinalNull()
            Me(Me.tableinvConsultaKardexLotesDT.existenciaFinalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoAfectacionNull() As Boolean
            Return Me.IsNull(Me.tableinvConsultaKardexLotesDT.tipoAfectacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoAfectacionNull()
            Me(Me.tableinvConsultaKardexLotesDT.tipoAfectacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableinvConsultaKardexLotesDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableinvConsultaKardexLotesDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MovimientosLoteDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableMovimientosLoteDT As MovimientosLoteDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMovimientosLoteDT = CType(Me.Table,MovimientosLoteDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property lote() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosLoteDT.loteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'lote' in table 'MovimientosLoteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosLoteDT.loteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCaducidad() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosLoteDT.fechaCaducidadColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCaducidad' in table 'MovimientosLoteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosLoteDT.fechaCaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaInicial() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosLoteDT.existenciaInicialColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaInicial' in table 'MovimientosLoteDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosLoteDT.existenciaInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property entrada() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosLoteDT.entradaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'entrada' in table 'MovimientosLoteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosLoteDT.entradaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property salida() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosLoteDT.salidaColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'salida' in table 'MovimientosLoteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosLoteDT.salidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaFinal() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosLoteDT.existenciaFinalColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaFinal' in table 'MovimientosLoteDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosLoteDT.existenciaFinalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsloteNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosLoteDT.loteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetloteNull()
            Me(Me.tableMovimientosLoteDT.loteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCaducidadNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosLoteDT.fechaCaducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCaducidadNull()
            Me(Me.tableMovimientosLoteDT.fechaCaducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaInicialNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosLoteDT.existenciaInicialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaInicialNull()
            Me(Me.tableMovimientosLoteDT.existenciaInicialColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsentradaNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosLoteDT.entradaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetentradaNull()
            Me(Me.tableMovimientosLoteDT.entradaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssalidaNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosLoteDT.salidaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsalidaNull()
            Me(Me.tableMovimientosLoteDT.salidaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaFinalNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosLoteDT.existenciaFinalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaFinalNull()
            Me(Me.tableMovimientosLoteDT.existenciaFinalColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class invKardexExistenciaLoteRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvKardexExistenciaLote As invKardexExistenciaLoteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvKardexExistenciaLote = CType(Me.Table,invKardexExistenciaLoteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioMovimiento() As String
            Get
                Return CType(Me(Me.tableinvKardexExistenciaLote.folioMovimientoColumn),String)
            End Get
            Set
                Me(Me.tableinvKardexExistenciaLote.folioMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableinvKardexExistenciaLote.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableinvKardexExistenciaLote.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableinvKardexExistenciaLote.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableinvKardexExistenciaLote.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCaducidad() As Date
            Get
                Return CType(Me(Me.tableinvKardexExistenciaLote.fechaCaducidadColumn),Date)
            End Get
            Set
                Me(Me.tableinvKardexExistenciaLote.fechaCaducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroLote() As String
            Get
                Return CType(Me(Me.tableinvKardexExistenciaLote.numeroLoteColumn),String)
            End Get
            Set
                Me(Me.tableinvKardexExistenciaLote.numeroLoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoAfectacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvKardexExistenciaLote.tipoAfectacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoAfectacion' in table 'invKardexExistenciaLote' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvKardexExistenciaLote.tipoAfectacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvKardexExistenciaLote.cantidadColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'invKardexExistenciaLote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvKardexExistenciaLote.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fecha() As Date
            Get
                Return CType(Me(Me.tableinvKardexExistenciaLote.fechaColumn),Date)
            End Get
            Set
                Me(Me.tableinvKardexExistenciaLote.fechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaInicial() As Long
            Get
                Try 
                    Return CType(Me(Me.tableinvKardexExistenciaLote.existenciaInicialColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaInicial' in table 'invKardexExistenciaLote' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableinvKardexExistenciaLote.existenciaInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoAfectacionNull() As Boolean
            Return Me.IsNull(Me.tableinvKardexExistenciaLote.tipoAfectacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoAfectacionNull()
            Me(Me.tableinvKardexExistenciaLote.tipoAfectacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableinvKardexExistenciaLote.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableinvKardexExistenciaLote.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaInicialNull() As Boolean
            Return Me.IsNull(Me.tableinvKardexExistenciaLote.existenciaInicialColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaInicialNull()
            Me(Me.tableinvKardexExistenciaLote.existenciaInicialColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ReporteAjustesDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableReporteAjustesDT As ReporteAjustesDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReporteAjustesDT = CType(Me.Table,ReporteAjustesDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Movimiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteAjustesDT.MovimientoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Movimiento' in table 'ReporteAjustesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteAjustesDT.MovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioMovimiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteAjustesDT.folioMovimientoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioMovimiento' in table 'ReporteAjustesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteAjustesDT.folioMovimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableReporteAjustesDT.FechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fecha' in table 'ReporteAjustesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteAjustesDT.FechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Producto() As String
            Get
                Try 
                    Return CType(Me(Me.tableReporteAjustesDT.ProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Producto' in table 'ReporteAjustesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteAjustesDT.ProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteAjustesDT.CantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Cantidad' in table 'ReporteAjustesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteAjustesDT.CantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Costo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableReporteAjustesDT.CostoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Costo' in table 'ReporteAjustesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReporteAjustesDT.CostoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
