Partial Public Class ProductosDS
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MensajesGridDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableMensajesGridDT As MensajesGridDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableMensajesGridDT.mensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mensaje' in table 'MensajesGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMensajesGridDT.mensajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Modificar() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMensajesGridDT.ModificarColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modificar' in table 'MensajesGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMensajesGridDT.ModificarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoMensajeNull() As Boolean
            Return Me.IsNull(Me.tableMensajesGridDT.codigoMensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoMensajeNull()
            Me(Me.tableMensajesGridDT.codigoMensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmensajeNull() As Boolean
            Return Me.IsNull(Me.tableMensajesGridDT.mensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmensajeNull()
            Me(Me.tableMensajesGridDT.mensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModificarNull() As Boolean
            Return Me.IsNull(Me.tableMensajesGridDT.ModificarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModificarNull()
            Me(Me.tableMensajesGridDT.ModificarColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MensajesDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableMensajesDT As MensajesDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMensajesDT = CType(Me.Table,MensajesDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoMensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableMensajesDT.codigoMensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoMensaje' in table 'MensajesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMensajesDT.codigoMensajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableMensajesDT.mensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mensaje' in table 'MensajesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMensajesDT.mensajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Modificar() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableMensajesDT.ModificarColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Modificar' in table 'MensajesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMensajesDT.ModificarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoMensajeNull() As Boolean
            Return Me.IsNull(Me.tableMensajesDT.codigoMensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoMensajeNull()
            Me(Me.tableMensajesDT.codigoMensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmensajeNull() As Boolean
            Return Me.IsNull(Me.tableMensajesDT.mensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmensajeNull()
            Me(Me.tableMensajesDT.mensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModificarNull() As Boolean
            Return Me.IsNull(Me.tableMensajesDT.ModificarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModificarNull()
            Me(Me.tableMensajesDT.ModificarColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CambioPreciosGridDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableCambioPreciosGridDT As CambioPreciosGridDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCambioPreciosGridDT = CType(Me.Table,CambioPreciosGridDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seleccionado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.seleccionadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seleccionado' in table 'CambioPreciosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.seleccionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property departamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.departamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'departamento' in table 'CambioPreciosGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.departamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'CambioPreciosGridDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'CambioPreciosGridDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'CambioPreciosGridDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublicoVenta() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.precioPublicoVentaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioPublicoVenta' in table 'CambioPreciosGridDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.precioPublicoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublicoNuevo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosGridDT.precioPublicoNuevoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioPublicoNuevo' in table 'CambioPreciosGridDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosGridDT.precioPublicoNuevoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseleccionadoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.seleccionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseleccionadoNull()
            Me(Me.tableCambioPreciosGridDT.seleccionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.departamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdepartamentoNull()
            Me(Me.tableCambioPreciosGridDT.departamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableCambioPreciosGridDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableCambioPreciosGridDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableCambioPreciosGridDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoVentaNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.precioPublicoVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoVentaNull()
            Me(Me.tableCambioPreciosGridDT.precioPublicoVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoNuevoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosGridDT.precioPublicoNuevoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoNuevoNull()
            Me(Me.tableCambioPreciosGridDT.precioPublicoNuevoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CambioPreciosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableCambioPreciosDT As CambioPreciosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCambioPreciosDT = CType(Me.Table,CambioPreciosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'CambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'CambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'CambioPreciosDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublicoVenta() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosDT.precioPublicoVentaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioPublicoVenta' in table 'CambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosDT.precioPublicoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioNuevo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosDT.precioNuevoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioNuevo' in table 'CambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosDT.precioNuevoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gravaIVA() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosDT.gravaIVAColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gravaIVA' in table 'CambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosDT.gravaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property departamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableCambioPreciosDT.departamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'departamento' in table 'CambioPreciosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCambioPreciosDT.departamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableCambioPreciosDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableCambioPreciosDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableCambioPreciosDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoVentaNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosDT.precioPublicoVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoVentaNull()
            Me(Me.tableCambioPreciosDT.precioPublicoVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioNuevoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosDT.precioNuevoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioNuevoNull()
            Me(Me.tableCambioPreciosDT.precioNuevoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsgravaIVANull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosDT.gravaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetgravaIVANull()
            Me(Me.tableCambioPreciosDT.gravaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableCambioPreciosDT.departamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdepartamentoNull()
            Me(Me.tableCambioPreciosDT.departamentoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ProductosIntegracionDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableProductosIntegracionDT As ProductosIntegracionDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProductosIntegracionDT = CType(Me.Table,ProductosIntegracionDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'ProductosIntegracionDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'ProductosIntegracionDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property aplicaIVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.aplicaIVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aplicaIVA' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.aplicaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFarmaciaCompra() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.precioFarmaciaCompraColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFarmaciaCompra' in table 'ProductosIntegracionDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.precioFarmaciaCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublicoVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.precioPublicoVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioPublicoVenta' in table 'ProductosIntegracionDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.precioPublicoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuento1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.descuento1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuento1' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.descuento1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFinalVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.precioFinalVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFinalVenta' in table 'ProductosIntegracionDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.precioFinalVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property margenPrecioFinalVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.margenPrecioFinalVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'margenPrecioFinalVenta' in table 'ProductosIntegracionDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.margenPrecioFinalVentaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
