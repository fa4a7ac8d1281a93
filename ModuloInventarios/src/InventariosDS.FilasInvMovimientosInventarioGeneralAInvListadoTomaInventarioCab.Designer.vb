Option Strict Off
Option Explicit On

Partial Public Class InventariosDS
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class invMovimientosInventarioGeneralDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As Short
            Get
                Try 
                    Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.unidadColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unidad' in table 'invMovimientosInventarioGeneralDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.unidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoUnitario() As Double
            Get
                Try 
                    Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.costoUnitarioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoUnitario' in table 'invMovimientosInventarioGeneralDT' is" & _ 
                            " DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.costoUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoPromedio() As Double
            Get
                Try 
                    Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.costoPromedioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoPromedio' in table 'invMovimientosInventarioGeneralDT' is" & _ 
                            " DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.costoPromedioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuario() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvMovimientosInventarioGeneralDT.codigoUsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuario' in table 'invMovimientosInventarioGeneralDT' is " & _ 
                            "DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvMovimientosInventarioGeneralDT.codigoUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaMovimientoNull() As Boolean
            Return Me.IsNull(Me.tableinvMovimientosInventarioGeneralDT.fechaMovimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaMovimientoNull()
            Me(Me.tableinvMovimientosInventarioGeneralDT.fechaMovimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoTipoMovimientoNull() As Boolean
            Return Me.IsNull(Me.tableinvMovimientosInventarioGeneralDT.codigoTipoMovimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoTipoMovimientoNull()
            Me(Me.tableinvMovimientosInventarioGeneralDT.codigoTipoMovimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsreferenciaNull() As Boolean
            Return Me.IsNull(Me.tableinvMovimientosInventarioGeneralDT.referenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetreferenciaNull()
            Me(Me.tableinvMovimientosInventarioGeneralDT.referenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableinvMovimientosInventarioGeneralDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableinvMovimientosInventarioGeneralDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableinvMovimientosInventarioGeneralDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableinvMovimientosInventarioGeneralDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsunidadNull() As Boolean
            Return Me.IsNull(Me.tableinvMovimientosInventarioGeneralDT.unidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetunidadNull()
            Me(Me.tableinvMovimientosInventarioGeneralDT.unidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableinvMovimientosInventarioGeneralDT.costoUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoUnitarioNull()
            Me(Me.tableinvMovimientosInventarioGeneralDT.costoUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoPromedioNull() As Boolean
            Return Me.IsNull(Me.tableinvMovimientosInventarioGeneralDT.costoPromedioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoPromedioNull()
            Me(Me.tableinvMovimientosInventarioGeneralDT.costoPromedioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableinvMovimientosInventarioGeneralDT.codigoUsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioNull()
            Me(Me.tableinvMovimientosInventarioGeneralDT.codigoUsuarioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MovimientosInventarioDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableMovimientosInventarioDetDT As MovimientosInventarioDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMovimientosInventarioDetDT = CType(Me.Table,MovimientosInventarioDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosInventarioDetDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'MovimientosInventarioDetDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosInventarioDetDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosInventarioDetDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'MovimientosInventarioDetDT' is DBN"& _ 
                            "ull.",e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosInventarioDetDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property renglon() As Short
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosInventarioDetDT.renglonColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'renglon' in table 'MovimientosInventarioDetDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosInventarioDetDT.renglonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosInventarioDetDT.cantidadColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'MovimientosInventarioDetDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosInventarioDetDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoUnitario() As Double
            Get
                Try 
                    Return CType(Me(Me.tableMovimientosInventarioDetDT.costoUnitarioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoUnitario' in table 'MovimientosInventarioDetDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableMovimientosInventarioDetDT.costoUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosInventarioDetDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableMovimientosInventarioDetDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosInventarioDetDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableMovimientosInventarioDetDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsrenglonNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosInventarioDetDT.renglonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetrenglonNull()
            Me(Me.tableMovimientosInventarioDetDT.renglonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosInventarioDetDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableMovimientosInventarioDetDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableMovimientosInventarioDetDT.costoUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoUnitarioNull()
            Me(Me.tableMovimientosInventarioDetDT.costoUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class productosAjusteDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableproductosAjusteDT As productosAjusteDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableproductosAjusteDT = CType(Me.Table,productosAjusteDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableproductosAjusteDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'productosAjusteDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableproductosAjusteDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcion() As String
            Get
                Try 
                    Return CType(Me(Me.tableproductosAjusteDT.descripcionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcion' in table 'productosAjusteDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableproductosAjusteDT.descripcionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableproductosAjusteDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'productosAjusteDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableproductosAjusteDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableproductosAjusteDT.cantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'productosAjusteDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableproductosAjusteDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property costoUnitario() As Double
            Get
                Try 
                    Return CType(Me(Me.tableproductosAjusteDT.costoUnitarioColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'costoUnitario' in table 'productosAjusteDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableproductosAjusteDT.costoUnitarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property unidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableproductosAjusteDT.unidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'unidad' in table 'productosAjusteDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableproductosAjusteDT.unidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableproductosAjusteDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableproductosAjusteDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionNull() As Boolean
            Return Me.IsNull(Me.tableproductosAjusteDT.descripcionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionNull()
            Me(Me.tableproductosAjusteDT.descripcionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableproductosAjusteDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableproductosAjusteDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableproductosAjusteDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableproductosAjusteDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscostoUnitarioNull() As Boolean
            Return Me.IsNull(Me.tableproductosAjusteDT.costoUnitarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcostoUnitarioNull()
            Me(Me.tableproductosAjusteDT.costoUnitarioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsunidadNull() As Boolean
            Return Me.IsNull(Me.tableproductosAjusteDT.unidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetunidadNull()
            Me(Me.tableproductosAjusteDT.unidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class invListadoTomaInventarioCabDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableinvListadoTomaInventarioCabDT As invListadoTomaInventarioCabDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableinvListadoTomaInventarioCabDT = CType(Me.Table,invListadoTomaInventarioCabDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioListado() As String
            Get
                Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.folioListadoColumn),String)
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.folioListadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'invListadoTomaInventarioCabDT' is DBN"& _ 
                            "ull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionListado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.descripcionListadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionListado' in table 'invListadoTomaInventarioCabDT' "& _ 
                            "is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.descripcionListadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fecha() As Date
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.fechaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fecha' in table 'invListadoTomaInventarioCabDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.fechaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoListado() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.tipoListadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoListado' in table 'invListadoTomaInventarioCabDT' is DBNu"& _ 
                            "ll.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.tipoListadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioInicial() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.precioInicialColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioInicial' in table 'invListadoTomaInventarioCabDT' is DBN"& _ 
                            "ull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.precioInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precioFinal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.precioFinalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precioFinal' in table 'invListadoTomaInventarioCabDT' is DBNu"& _ 
                            "ll.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.precioFinalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoDepartamento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.codigoDepartamentoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoDepartamento' in table 'invListadoTomaInventarioCabDT' "& _ 
                            "is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.codigoDepartamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaInicial() As Date
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.fechaInicialColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaInicial' in table 'invListadoTomaInventarioCabDT' is DBN"& _ 
                            "ull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.fechaInicialColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaFinal() As Date
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.fechaFinalColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaFinal' in table 'invListadoTomaInventarioCabDT' is DBNul"& _ 
                            "l.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.fechaFinalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidadArticulosMostrar() As Double
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.cantidadArticulosMostrarColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidadArticulosMostrar' in table 'invListadoTomaInventarioCa"& _ 
                            "bDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.cantidadArticulosMostrarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableinvListadoTomaInventarioCabDT.estatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'estatus' in table 'invListadoTomaInventarioCabDT' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableinvListadoTomaInventarioCabDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoSucursalNull() As Boolean
            Return Me.IsNull(Me.tableinvListadoTomaInventarioCabDT.codigoSucursalColumn)
        End Function
        
    End Class
    
End Class
