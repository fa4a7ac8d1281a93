Option Strict Off
Option Explicit On

Partial Public Class ProductosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductosIntegracionDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuento2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.descuento2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuento2' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.descuento2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioEspecialVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.precioEspecialVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioEspecialVenta' in table 'ProductosIntegracionDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.precioEspecialVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property margenPrecioEspecialVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.margenPrecioEspecialVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'margenPrecioEspecialVenta' in table 'ProductosIntegracionDT'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.margenPrecioEspecialVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.tipoProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoProducto' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.tipoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seguimiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.seguimientoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seguimiento' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.seguimientoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property activo() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.activoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'activo' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.activoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionDepartamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.descripcionDepartamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionDepartamento' in table 'ProductosIntegracionDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.descripcionDepartamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property claveMensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.claveMensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'claveMensaje' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.claveMensajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.mensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mensaje' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.mensajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property caducidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.caducidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caducidad' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.caducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionDT.estatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estatus' in table 'ProductosIntegracionDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableProductosIntegracionDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableProductosIntegracionDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsaplicaIVANull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.aplicaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetaplicaIVANull()
            Me(Me.tableProductosIntegracionDT.aplicaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFarmaciaCompraNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.precioFarmaciaCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFarmaciaCompraNull()
            Me(Me.tableProductosIntegracionDT.precioFarmaciaCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.precioPublicoVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoVentaNull()
            Me(Me.tableProductosIntegracionDT.precioPublicoVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdescuento1Null() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.descuento1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdescuento1Null()
            Me(Me.tableProductosIntegracionDT.descuento1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFinalVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.precioFinalVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFinalVentaNull()
            Me(Me.tableProductosIntegracionDT.precioFinalVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmargenPrecioFinalVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.margenPrecioFinalVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmargenPrecioFinalVentaNull()
            Me(Me.tableProductosIntegracionDT.margenPrecioFinalVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdescuento2Null() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.descuento2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdescuento2Null()
            Me(Me.tableProductosIntegracionDT.descuento2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioEspecialVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.precioEspecialVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioEspecialVentaNull()
            Me(Me.tableProductosIntegracionDT.precioEspecialVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmargenPrecioEspecialVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.margenPrecioEspecialVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmargenPrecioEspecialVentaNull()
            Me(Me.tableProductosIntegracionDT.margenPrecioEspecialVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoProductoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.tipoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoProductoNull()
            Me(Me.tableProductosIntegracionDT.tipoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseguimientoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.seguimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseguimientoNull()
            Me(Me.tableProductosIntegracionDT.seguimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsactivoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.activoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetactivoNull()
            Me(Me.tableProductosIntegracionDT.activoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionDepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.descripcionDepartamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionDepartamentoNull()
            Me(Me.tableProductosIntegracionDT.descripcionDepartamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsclaveMensajeNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.claveMensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetclaveMensajeNull()
            Me(Me.tableProductosIntegracionDT.claveMensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmensajeNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.mensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmensajeNull()
            Me(Me.tableProductosIntegracionDT.mensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscaducidadNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.caducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcaducidadNull()
            Me(Me.tableProductosIntegracionDT.caducidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestatusNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionDT.estatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestatusNull()
            Me(Me.tableProductosIntegracionDT.estatusColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductosIntegracionCabDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableProductosIntegracionCabDT As ProductosIntegracionCabDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProductosIntegracionCabDT = CType(Me.Table,ProductosIntegracionCabDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property id() As Short
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionCabDT.idColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'id' in table 'ProductosIntegracionCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionCabDT.idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property campo() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionCabDT.campoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'campo' in table 'ProductosIntegracionCabDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionCabDT.campoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsidNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionCabDT.idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetidNull()
            Me(Me.tableProductosIntegracionCabDT.idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscampoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionCabDT.campoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcampoNull()
            Me(Me.tableProductosIntegracionCabDT.campoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ProductosIntegracionBaseDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableProductosIntegracionBaseDT As ProductosIntegracionBaseDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProductosIntegracionBaseDT = CType(Me.Table,ProductosIntegracionBaseDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seleccionado() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.seleccionadoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seleccionado' in table 'ProductosIntegracionBaseDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.seleccionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'ProductosIntegracionBaseDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'ProductosIntegracionBaseDT' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property aplicaIVA() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.aplicaIVAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aplicaIVA' in table 'ProductosIntegracionBaseDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.aplicaIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFarmaciaCompra() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.precioFarmaciaCompraColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFarmaciaCompra' in table 'ProductosIntegracionBaseDT' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.precioFarmaciaCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublicoVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.precioPublicoVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioPublicoVenta' in table 'ProductosIntegracionBaseDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.precioPublicoVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuento1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.descuento1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuento1' in table 'ProductosIntegracionBaseDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.descuento1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFinalVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.precioFinalVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFinalVenta' in table 'ProductosIntegracionBaseDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.precioFinalVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property margenPrecioFinalVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.margenPrecioFinalVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'margenPrecioFinalVenta' in table 'ProductosIntegracionBaseDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.margenPrecioFinalVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuento2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.descuento2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuento2' in table 'ProductosIntegracionBaseDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.descuento2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioEspecialVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.precioEspecialVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioEspecialVenta' in table 'ProductosIntegracionBaseDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.precioEspecialVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property margenPrecioEspecialVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.margenPrecioEspecialVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'margenPrecioEspecialVenta' in table 'ProductosIntegracionBaseDT'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.margenPrecioEspecialVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.tipoProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoProducto' in table 'ProductosIntegracionBaseDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.tipoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seguimiento() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.seguimientoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seguimiento' in table 'ProductosIntegracionBaseDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.seguimientoColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
