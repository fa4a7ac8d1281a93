' Wraps the rows of a DataSet subclass in typed accessors, so callers read and write cells as
' Integer, Short, Byte, String, Boolean or Decimal instead of Object. Each row type reaches its
' columns through column objects held by its table, and each property passes one of those columns
' to the DataRow indexer. Getters convert the boxed cell with CType, and setters hand the value
' straight to the indexer. Some getters let a DBNull cell surface as a bare InvalidCastException,
' while others catch it and raise StrongTypingException naming the column and table. The wrapped
' columns come with IsXNull and SetXNull methods, and callers should test IsXNull before reading.
' Option Strict Off allows implicit narrowing and late binding in this file, while Option Explicit
' On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Partial Public Class ProductosDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ProductosDTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' codigoProducto follows the plain pattern used by most ProductosDTRow properties: no Try
        ''' block, so reading a DBNull cell fails with InvalidCastException rather than
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                ' CType unboxes the stored Integer. If the cell holds DBNull.Value, the conversion
                ' throws InvalidCastException, and nothing here catches it.
                Return CType(Me(Me.tableProductosDT.codigoProductoColumn),Integer)
            End Get
            Set
                ' The DataRow indexer does the real work on write. It converts the value to the
                ' column's DataType, enforces ReadOnly, AllowDBNull and constraints, and raises
                ' ColumnChanging and ColumnChanged. An Unchanged row becomes Modified, and a
                ' Deleted row throws DeletedRowInaccessibleException.
                Me(Me.tableProductosDT.codigoProductoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' For String properties, CType of DBNull does not yield an empty string. VB's conversion
        ''' throws InvalidCastException, so a null description fails on read just as a null Integer
        ''' would.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Return CType(Me(Me.tableProductosDT.descripcionProductoColumn),String)
            End Get
            Set
                Me(Me.tableProductosDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' In this row, estatus is read without a guard. ListadoConsultaDTRow.estatus, further
        ''' down, wraps the same kind of read in a Try block.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Return CType(Me(Me.tableProductosDT.estatusColumn),String)
            End Get
            Set
                Me(Me.tableProductosDT.estatusColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean columns hold only True or False once set. A caller compiled with Option Strict
        ''' Off may pass a number, which VB converts before the setter runs: 0 becomes False and 5
        ''' becomes True.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gravaIVA() As Boolean
            Get
                Return CType(Me(Me.tableProductosDT.gravaIVAColumn),Boolean)
            End Get
            Set
                Me(Me.tableProductosDT.gravaIVAColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' codigoFamilia, codigoSubFamilia, codigoSsbFamilia and codigoSssFamilia are four separate
        ''' String columns. Writing one never changes the others, so any consistency between levels
        ''' must be kept by the caller.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoFamilia() As String
            Get
                Return CType(Me(Me.tableProductosDT.codigoFamiliaColumn),String)
            End Get
            Set
                Me(Me.tableProductosDT.codigoFamiliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSubFamilia() As String
            Get
                Return CType(Me(Me.tableProductosDT.codigoSubFamiliaColumn),String)
            End Get
            Set
                Me(Me.tableProductosDT.codigoSubFamiliaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain String pattern as codigoFamilia, bound to its own column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSsbFamilia() As String
            Get
                Return CType(Me(Me.tableProductosDT.codigoSsbFamiliaColumn),String)
            End Get
            Set
                Me(Me.tableProductosDT.codigoSsbFamiliaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain String pattern. A DBNull value here throws InvalidCastException on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSssFamilia() As String
            Get
                Return CType(Me(Me.tableProductosDT.codigoSssFamiliaColumn),String)
            End Get
            Set
                Me(Me.tableProductosDT.codigoSssFamiliaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' tipoProducto is stored as free text. The only checks on write are the column's own, such
        ''' as MaxLength, where an over-long string makes the indexer throw ArgumentException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoProducto() As String
            Get
                Return CType(Me(Me.tableProductosDT.tipoProductoColumn),String)
            End Get
            Set
                Me(Me.tableProductosDT.tipoProductoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' This is the first guarded getter. A DBNull cell is reported as StrongTypingException,
        ''' and IscodigoLaboratorioNull and SetcodigoLaboratorioNull further down complete the
        ''' pattern.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoLaboratorio() As Integer
            Get
                Try 
                    ' The cast succeeds for a stored Integer. Only the InvalidCastException from a
                    ' DBNull (or otherwise unconvertible) cell reaches the Catch.
                    Return CType(Me(Me.tableProductosDT.codigoLaboratorioColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    ' The original exception is passed as the inner exception, so the cast failure
                    ' stays visible in the stack.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoLaboratorio' in table 'ProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                ' An Integer parameter cannot carry DBNull, and assigning Nothing to it yields 0.
                ' Clearing the cell therefore needs SetcodigoLaboratorioNull, not this setter.
                Me(Me.tableProductosDT.codigoLaboratorioColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' codigoClasificacionSSA uses the plain String pattern, so an unset value fails on read
        ''' with InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoClasificacionSSA() As String
            Get
                Return CType(Me(Me.tableProductosDT.codigoClasificacionSSAColumn),String)
            End Get
            Set
                Me(Me.tableProductosDT.codigoClasificacionSSAColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' sinDescuento, sinDevolucion, descomponerPastillero, paquete and tiempoAire are plain
        ''' Boolean columns. None of their getters guards against DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sinDescuento() As Boolean
            Get
                Return CType(Me(Me.tableProductosDT.sinDescuentoColumn),Boolean)
            End Get
            Set
                Me(Me.tableProductosDT.sinDescuentoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain Boolean pattern as sinDescuento, on its own column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property sinDevolucion() As Boolean
            Get
                Return CType(Me(Me.tableProductosDT.sinDevolucionColumn),Boolean)
            End Get
            Set
                Me(Me.tableProductosDT.sinDevolucionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain Boolean pattern. The setter stores True or False, and the indexer raises the
        ''' column change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descomponerPastillero() As Boolean
            Get
                Return CType(Me(Me.tableProductosDT.descomponerPastilleroColumn),Boolean)
            End Get
            Set
                Me(Me.tableProductosDT.descomponerPastilleroColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain Boolean pattern bound to the paquete column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property paquete() As Boolean
            Get
                Return CType(Me(Me.tableProductosDT.paqueteColumn),Boolean)
            End Get
            Set
                Me(Me.tableProductosDT.paqueteColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain Boolean pattern bound to the tiempoAire column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tiempoAire() As Boolean
            Get
                Return CType(Me(Me.tableProductosDT.tiempoAireColumn),Boolean)
            End Get
            Set
                Me(Me.tableProductosDT.tiempoAireColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' tipoPrecio is plain text like tipoProducto. Any string the column accepts is stored
        ''' unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoPrecio() As String
            Get
                Return CType(Me(Me.tableProductosDT.tipoPrecioColumn),String)
            End Get
            Set
                Me(Me.tableProductosDT.tipoPrecioColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Prices use Decimal, so base-10 amounts stay exact. For example, 19.99 times 3 gives
        ''' 59.97 with no binary rounding.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFinalVenta() As Decimal
            Get
                Return CType(Me(Me.tableProductosDT.precioFinalVentaColumn),Decimal)
            End Get
            Set
                Me(Me.tableProductosDT.precioFinalVentaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' precioPublicoVenta is a separate Decimal column. Nothing here derives it from, or checks
        ''' it against, the other price columns.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioPublicoVenta() As Decimal
            Get
                Return CType(Me(Me.tableProductosDT.precioPublicoVentaColumn),Decimal)
            End Get
            Set
                Me(Me.tableProductosDT.precioPublicoVentaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain Decimal pattern. A DBNull cell throws InvalidCastException on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFarmaciaCompra() As Decimal
            Get
                Return CType(Me(Me.tableProductosDT.precioFarmaciaCompraColumn),Decimal)
            End Get
            Set
                Me(Me.tableProductosDT.precioFarmaciaCompraColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain Decimal pattern for ultimoCosto. Writes pass through the indexer's type
        ''' conversion for the column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ultimoCosto() As Decimal
            Get
                Return CType(Me(Me.tableProductosDT.ultimoCostoColumn),Decimal)
            End Get
            Set
                Me(Me.tableProductosDT.ultimoCostoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' recalcularOptimo is a plain Boolean. Reading it on a row whose cell was never filled
        ''' throws, unless the column supplies a default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property recalcularOptimo() As Boolean
            Get
                Return CType(Me(Me.tableProductosDT.recalcularOptimoColumn),Boolean)
            End Get
            Set
                Me(Me.tableProductosDT.recalcularOptimoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Short limits the value to -32768 through 32767. A caller narrowing an Integer of 40000
        ''' to Short gets OverflowException before this setter is reached.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUbicacion() As Short
            Get
                Try 
                    ' The unboxing cast expects the cell to hold a Short. DBNull lands in the
                    ' Catch below.
                    Return CType(Me(Me.tableProductosDT.codigoUbicacionColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUbicacion' in table 'ProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosDT.codigoUbicacionColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' In ProductosDTRow, codigoDepartamento is guarded, so test IscodigoDepartamentoNull
        ''' before reading it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoDepartamento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProductosDT.codigoDepartamentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoDepartamento' in table 'ProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosDT.codigoDepartamentoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' A DBNull precioEspecialVenta is distinct from a stored 0D. A product with no special
        ''' price reads as null, while a price of zero reads back as 0.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioEspecialVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableProductosDT.precioEspecialVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    ' The two string pieces are joined with & into a single message naming the
                    ' column and table.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioEspecialVenta' in table 'ProductosDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosDT.precioEspecialVentaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Byte holds 0 through 255. Narrowing an Integer 256 into this property raises
        ''' OverflowException in the caller, and values in range are stored unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property seguimiento() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableProductosDT.seguimientoColumn),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'seguimiento' in table 'ProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosDT.seguimientoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' codigoMensaje here is a guarded String, so a null message code is reported as
        ''' StrongTypingException, not as an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoMensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosDT.codigoMensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoMensaje' in table 'ProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosDT.codigoMensajeColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' caducidad has three observable states: True, False, and DBNull. Only the last one makes
        ''' this getter throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property caducidad() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableProductosDT.caducidadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caducidad' in table 'ProductosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosDT.caducidadColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNull compares the cell with DBNull.Value, so a stored 0 returns False. Use this check
        ''' before reading codigoLaboratorio, for example If Not row.IscodigoLaboratorioNull() Then
        ''' id = row.codigoLaboratorio.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoLaboratorioNull() As Boolean
            Return Me.IsNull(Me.tableProductosDT.codigoLaboratorioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoLaboratorioNull()
            ' Convert.DBNull is DBNull.Value. The indexer rejects it with NoNullAllowedException
            ' when the column's AllowDBNull is False.
            Me(Me.tableProductosDT.codigoLaboratorioColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for codigoUbicacion, the Short column read above. It returns True only when the
        ''' cell holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUbicacionNull() As Boolean
            Return Me.IsNull(Me.tableProductosDT.codigoUbicacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUbicacionNull()
            ' This is the only typed way to clear codigoUbicacion, because the Short setter always
            ' supplies a number.
            Me(Me.tableProductosDT.codigoUbicacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Guard for the guarded codigoDepartamento getter in this row.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoDepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableProductosDT.codigoDepartamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoDepartamentoNull()
            ' Clears codigoDepartamento to DBNull, after which the getter throws
            ' StrongTypingException until a value is set again.
            Me(Me.tableProductosDT.codigoDepartamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Lets callers tell an absent special price from a zero one before calling the
        ''' precioEspecialVenta getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioEspecialVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosDT.precioEspecialVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioEspecialVentaNull()
            ' After this call, IsprecioEspecialVentaNull returns True, and reading
            ' precioEspecialVenta throws until a new Decimal is assigned.
            Me(Me.tableProductosDT.precioEspecialVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseguimientoNull() As Boolean
            ' Guard for seguimiento. It returns False for a stored 0, so 0 and DBNull stay
            ' distinguishable.
            Return Me.IsNull(Me.tableProductosDT.seguimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseguimientoNull()
            ' Stores DBNull in seguimiento, subject to the column's AllowDBNull.
            Me(Me.tableProductosDT.seguimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoMensajeNull() As Boolean
            ' Guard for codigoMensaje. An empty string counts as a value, not as null.
            Return Me.IsNull(Me.tableProductosDT.codigoMensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoMensajeNull()
            ' Clearing codigoMensaje here is the typed way to store DBNull instead of a string.
            Me(Me.tableProductosDT.codigoMensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscaducidadNull() As Boolean
            ' Reading caducidad without this check fails on the third, DBNull state.
            Return Me.IsNull(Me.tableProductosDT.caducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcaducidadNull()
            ' Resets caducidad to its null state. Assigning False instead would store a real
            ' False.
            Me(Me.tableProductosDT.caducidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductosCodigosDTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed reference to the owning table, set once in the constructor. Every property reads
        ''' its column objects through it, instead of casting Me.Table on each access.
        ''' </summary>
        Private tableProductosCodigosDT As ProductosCodigosDTDataTable
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly. Rows are built by the table through a
        ''' DataRowBuilder, so callers obtain them from the table, not with New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor attaches the row to its table. It must run first, because
            ' Me.Table is read on the next line.
            MyBase.New(rb)
            ' CType throws InvalidCastException if the owning table is not a
            ' ProductosCodigosDTDataTable. After this line the field stays fixed for the row's
            ' lifetime.
            Me.tableProductosCodigosDT = CType(Me.Table,ProductosCodigosDTDataTable)
        End Sub
        
        ''' <summary>
        ''' Every getter in this row is unguarded: a DBNull in any of its five columns surfaces as
        ''' InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableProductosCodigosDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableProductosCodigosDT.codigoProductoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' codigoRelacionado is a String, so leading zeros or letters are kept exactly as stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableProductosCodigosDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableProductosCodigosDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' renglon is a Short and is limited to -32768 through 32767.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Short
            Get
                Return CType(Me(Me.tableProductosCodigosDT.renglonColumn),Short)
            End Get
            Set
                Me(Me.tableProductosCodigosDT.renglonColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' unidad is also a Short. Values outside its range overflow before they reach the setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As Short
            Get
                Return CType(Me(Me.tableProductosCodigosDT.unidadColumn),Short)
            End Get
            Set
                Me(Me.tableProductosCodigosDT.unidadColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' codigoPedido is a plain Boolean. Its getter assumes the cell was filled.
        ''' </summary>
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
    Public Class ListadoConsultaDTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached typed table for ListadoConsultaDTRow, filled once by the constructor below and
        ''' used by every accessor.
        ''' </summary>
        Private tableListadoConsultaDT As ListadoConsultaDTDataTable
        
        ''' <summary>
        ''' Same construction rule as the other rows: the table creates the row from a
        ''' DataRowBuilder.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast ties the row to ListadoConsultaDTDataTable, and it throws
            ' InvalidCastException if the table is of another type.
            Me.tableListadoConsultaDT = CType(Me.Table,ListadoConsultaDTDataTable)
        End Sub
        
        ''' <summary>
        ''' codigoProducto here is read without a guard, like in the other row types.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableListadoConsultaDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableListadoConsultaDT.codigoProductoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain String read. DBNull is not turned into an empty string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Return CType(Me(Me.tableListadoConsultaDT.codigoRelacionadoColumn),String)
            End Get
            Set
                Me(Me.tableListadoConsultaDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same plain String pattern for descripcionProducto in this table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Return CType(Me(Me.tableListadoConsultaDT.descripcionProductoColumn),String)
            End Get
            Set
                Me(Me.tableListadoConsultaDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike ProductosDTRow.estatus, this estatus is guarded. A DBNull cell raises
        ''' StrongTypingException, so check IsestatusNull first.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableListadoConsultaDT.estatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estatus' in table 'ListadoConsultaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoConsultaDT.estatusColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' In this table, codigoDepartamento is read without a guard, whereas ProductosDTRow guards
        ''' the column of the same name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoDepartamento() As Integer
            Get
                Return CType(Me(Me.tableListadoConsultaDT.codigoDepartamentoColumn),Integer)
            End Get
            Set
                Me(Me.tableListadoConsultaDT.codigoDepartamentoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain String read of descripcionDepartamento.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionDepartamento() As String
            Get
                Return CType(Me(Me.tableListadoConsultaDT.descripcionDepartamentoColumn),String)
            End Get
            Set
                Me(Me.tableListadoConsultaDT.descripcionDepartamentoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' precioVenta is guarded. A row with no price reads as null rather than 0D, as long as
        ''' IsprecioVentaNull is consulted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioVenta() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoConsultaDT.precioVentaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioVenta' in table 'ListadoConsultaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoConsultaDT.precioVentaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Boolean read of gravaIVA, as in ProductosDTRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property gravaIVA() As Boolean
            Get
                Return CType(Me(Me.tableListadoConsultaDT.gravaIVAColumn),Boolean)
            End Get
            Set
                Me(Me.tableListadoConsultaDT.gravaIVAColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' existenciaActual is a Decimal, so fractional quantities such as 2.5 are stored exactly.
        ''' A missing quantity is DBNull and raises StrongTypingException on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property existenciaActual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoConsultaDT.existenciaActualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'existenciaActual' in table 'ListadoConsultaDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoConsultaDT.existenciaActualColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Short read. A DBNull unidad throws InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As Short
            Get
                Return CType(Me(Me.tableListadoConsultaDT.unidadColumn),Short)
            End Get
            Set
                Me(Me.tableListadoConsultaDT.unidadColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' precioMaximoPublico is guarded, so read it only after IsprecioMaximoPublicoNull returns
        ''' False.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioMaximoPublico() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableListadoConsultaDT.precioMaximoPublicoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioMaximoPublico' in table 'ListadoConsultaDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoConsultaDT.precioMaximoPublicoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsestatusNull() As Boolean
            ' Returns True only for DBNull. An empty estatus string is a value.
            Return Me.IsNull(Me.tableListadoConsultaDT.estatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetestatusNull()
            ' Clears estatus to DBNull, subject to the column allowing nulls.
            Me(Me.tableListadoConsultaDT.estatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioVentaNull() As Boolean
            ' Guard for precioVenta. A stored 0D returns False here.
            Return Me.IsNull(Me.tableListadoConsultaDT.precioVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioVentaNull()
            ' Stores DBNull in precioVenta. Afterwards, the getter throws until a Decimal is
            ' assigned.
            Me(Me.tableListadoConsultaDT.precioVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsexistenciaActualNull() As Boolean
            ' Guard for existenciaActual. It distinguishes an unknown quantity from a zero one.
            Return Me.IsNull(Me.tableListadoConsultaDT.existenciaActualColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetexistenciaActualNull()
            ' Sets existenciaActual back to DBNull.
            Me(Me.tableListadoConsultaDT.existenciaActualColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioMaximoPublicoNull() As Boolean
            ' Guard for precioMaximoPublico, needed before its getter.
            Return Me.IsNull(Me.tableListadoConsultaDT.precioMaximoPublicoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioMaximoPublicoNull()
            ' Clears precioMaximoPublico to DBNull.
            Me(Me.tableListadoConsultaDT.precioMaximoPublicoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProveedoresCodigosDTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed table reference, assigned once in the constructor and used by the three accessors.
        ''' </summary>
        Private tableProveedoresCodigosDT As ProveedoresCodigosDTDataTable
        
        ''' <summary>
        ''' Constructed only by the table from a DataRowBuilder, as with the other rows.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Throws InvalidCastException if the row's table is not a
            ' ProveedoresCodigosDTDataTable.
            Me.tableProveedoresCodigosDT = CType(Me.Table,ProveedoresCodigosDTDataTable)
        End Sub
        
        ''' <summary>
        ''' Plain Integer read. DBNull fails with InvalidCastException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableProveedoresCodigosDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableProveedoresCodigosDT.codigoProductoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' In this row, codigoProveedor is unguarded, whereas ProveedoresCodigosGridDTRow guards
        ''' its column of the same name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableProveedoresCodigosDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableProveedoresCodigosDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' codigoProductoProveedor is a String, so its text is kept exactly as stored.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProductoProveedor() As String
            Get
                Return CType(Me(Me.tableProveedoresCodigosDT.codigoProductoProveedorColumn),String)
            End Get
            Set
                Me(Me.tableProveedoresCodigosDT.codigoProductoProveedorColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProveedoresCodigosGridDTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed table reference, assigned once in the constructor.
        ''' </summary>
        Private tableProveedoresCodigosGridDT As ProveedoresCodigosGridDTDataTable
        
        ''' <summary>
        ''' Rows are built by the table through a DataRowBuilder, never by outside code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Casts the owning table once. A table of another type raises InvalidCastException
            ' here.
            Me.tableProveedoresCodigosGridDT = CType(Me.Table,ProveedoresCodigosGridDTDataTable)
        End Sub
        
        ''' <summary>
        ''' Plain Integer read of codigoProducto.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Return CType(Me(Me.tableProveedoresCodigosGridDT.codigoProductoColumn),Integer)
            End Get
            Set
                Me(Me.tableProveedoresCodigosGridDT.codigoProductoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' codigoProveedor is guarded here, so a row may lack a provider code. Call
        ''' IscodigoProveedorNull before reading it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableProveedoresCodigosGridDT.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'ProveedoresCodigosGridDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProveedoresCodigosGridDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' nombreProveedor is unguarded. It throws InvalidCastException if the cell is DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreProveedor() As String
            Get
                Return CType(Me(Me.tableProveedoresCodigosGridDT.nombreProveedorColumn),String)
            End Get
            Set
                Me(Me.tableProveedoresCodigosGridDT.nombreProveedorColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain String read of codigoProductoProveedor.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProductoProveedor() As String
            Get
                Return CType(Me(Me.tableProveedoresCodigosGridDT.codigoProductoProveedorColumn),String)
            End Get
            Set
                Me(Me.tableProveedoresCodigosGridDT.codigoProductoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            ' Returns True only when codigoProveedor holds DBNull. A stored 0 returns False.
            Return Me.IsNull(Me.tableProveedoresCodigosGridDT.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            ' Clears codigoProveedor. The Integer setter cannot do this, since it always supplies
            ' a number.
            Me(Me.tableProveedoresCodigosGridDT.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class MensajesGridDTRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Rows of MensajesGridDT are created by their table from a DataRowBuilder, like every row
        ''' type above.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Binds the typed table reference used by codigoMensaje. The cast throws
            ' InvalidCastException if the table has another type.
            Me.tableMensajesGridDT = CType(Me.Table,MensajesGridDTDataTable)
        End Sub
        
        ''' <summary>
        ''' Guarded String read. A DBNull message code becomes StrongTypingException naming
        ''' MensajesGridDT.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoMensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableMensajesGridDT.codigoMensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoMensaje' in table 'MensajesGridDT' is DBNull.", e)
                End Try
            End Get
            Set
                ' Writes through the indexer, which applies the column's MaxLength and AllowDBNull
                ' checks and raises the column change events.
                Me(Me.tableMensajesGridDT.codigoMensajeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
