Option Strict Off
Option Explicit On

Partial Public Class ProveedoresDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ComprasCreditoAbonosDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableComprasCreditoAbonosDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasCreditoAbonosDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableComprasCreditoAbonosDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableComprasCreditoAbonosDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property documento() As String
            Get
                Return CType(Me(Me.tableComprasCreditoAbonosDT.documentoColumn),String)
            End Get
            Set
                Me(Me.tableComprasCreditoAbonosDT.documentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCompra() As Date
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoAbonosDT.fechaCompraColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaCompra' in table 'ComprasCreditoAbonosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoAbonosDT.fechaCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoAbonosDT.importeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'ComprasCreditoAbonosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoAbonosDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property pago() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoAbonosDT.pagoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pago' in table 'ComprasCreditoAbonosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoAbonosDT.pagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property saldo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableComprasCreditoAbonosDT.saldoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldo' in table 'ComprasCreditoAbonosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComprasCreditoAbonosDT.saldoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaCompraNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoAbonosDT.fechaCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaCompraNull()
            Me(Me.tableComprasCreditoAbonosDT.fechaCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoAbonosDT.importeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNull()
            Me(Me.tableComprasCreditoAbonosDT.importeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IspagoNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoAbonosDT.pagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetpagoNull()
            Me(Me.tableComprasCreditoAbonosDT.pagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssaldoNull() As Boolean
            Return Me.IsNull(Me.tableComprasCreditoAbonosDT.saldoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsaldoNull()
            Me(Me.tableComprasCreditoAbonosDT.saldoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ListadoMovimientosCajaDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableListadoMovimientosCajaDT As ListadoMovimientosCajaDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableListadoMovimientosCajaDT = CType(Me.Table,ListadoMovimientosCajaDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioMovimientoCaja() As String
            Get
                Return CType(Me(Me.tableListadoMovimientosCajaDT.folioMovimientoCajaColumn),String)
            End Get
            Set
                Me(Me.tableListadoMovimientosCajaDT.folioMovimientoCajaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tableListadoMovimientosCajaDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tableListadoMovimientosCajaDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property observaciones() As String
            Get
                Return CType(Me(Me.tableListadoMovimientosCajaDT.observacionesColumn),String)
            End Get
            Set
                Me(Me.tableListadoMovimientosCajaDT.observacionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Decimal
            Get
                Return CType(Me(Me.tableListadoMovimientosCajaDT.importeColumn),Decimal)
            End Get
            Set
                Me(Me.tableListadoMovimientosCajaDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property aplicar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListadoMovimientosCajaDT.aplicarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aplicar' in table 'ListadoMovimientosCajaDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListadoMovimientosCajaDT.aplicarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsaplicarNull() As Boolean
            Return Me.IsNull(Me.tableListadoMovimientosCajaDT.aplicarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetaplicarNull()
            Me(Me.tableListadoMovimientosCajaDT.aplicarColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PagosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tablePagosDT As PagosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePagosDT = CType(Me.Table,PagosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPago() As String
            Get
                Return CType(Me(Me.tablePagosDT.folioPagoColumn),String)
            End Get
            Set
                Me(Me.tablePagosDT.folioPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Return CType(Me(Me.tablePagosDT.codigoSucursalColumn),Integer)
            End Get
            Set
                Me(Me.tablePagosDT.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tablePagosDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tablePagosDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaPago() As Date
            Get
                Return CType(Me(Me.tablePagosDT.fechaPagoColumn),Date)
            End Get
            Set
                Me(Me.tablePagosDT.fechaPagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importePago() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePagosDT.importePagoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importePago' in table 'PagosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePagosDT.importePagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cancelado() As Boolean
            Get
                Return CType(Me(Me.tablePagosDT.canceladoColumn),Boolean)
            End Get
            Set
                Me(Me.tablePagosDT.canceladoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaCancelacion() As Date
            Get
                Return CType(Me(Me.tablePagosDT.fechaCancelacionColumn),Date)
            End Get
            Set
                Me(Me.tablePagosDT.fechaCancelacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimportePagoNull() As Boolean
            Return Me.IsNull(Me.tablePagosDT.importePagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimportePagoNull()
            Me(Me.tablePagosDT.importePagoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CxpNotasCreditoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableCxpNotasCreditoDT As CxpNotasCreditoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCxpNotasCreditoDT = CType(Me.Table,CxpNotasCreditoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.codigoProveedorColumn),Integer)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioNota() As String
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.folioNotaColumn),String)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.folioNotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoNota() As String
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.tipoNotaColumn),String)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.tipoNotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaNota() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCxpNotasCreditoDT.fechaNotaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaNota' in table 'CxpNotasCreditoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.fechaNotaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaAplicacion() As Date
            Get
                Try 
                    Return CType(Me(Me.tableCxpNotasCreditoDT.fechaAplicacionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaAplicacion' in table 'CxpNotasCreditoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.fechaAplicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioPagoAplicacion() As String
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.folioPagoAplicacionColumn),String)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.folioPagoAplicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property concepto() As String
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.conceptoColumn),String)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.conceptoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property subTotal() As Decimal
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.subTotalColumn),Decimal)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.subTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeOferta() As Decimal
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.importeOfertaColumn),Decimal)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.importeOfertaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeFinanciero() As Decimal
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.importeFinancieroColumn),Decimal)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.importeFinancieroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeIVA() As Decimal
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.importeIVAColumn),Decimal)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.importeIVAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property estatus() As String
            Get
                Return CType(Me(Me.tableCxpNotasCreditoDT.estatusColumn),String)
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.estatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoUsuario() As String
            Get
                Try 
                    Return CType(Me(Me.tableCxpNotasCreditoDT.codigoUsuarioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoUsuario' in table 'CxpNotasCreditoDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCxpNotasCreditoDT.codigoUsuarioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaNotaNull() As Boolean
            Return Me.IsNull(Me.tableCxpNotasCreditoDT.fechaNotaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaNotaNull()
            Me(Me.tableCxpNotasCreditoDT.fechaNotaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaAplicacionNull() As Boolean
            Return Me.IsNull(Me.tableCxpNotasCreditoDT.fechaAplicacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaAplicacionNull()
            Me(Me.tableCxpNotasCreditoDT.fechaAplicacionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioNull() As Boolean
            Return Me.IsNull(Me.tableCxpNotasCreditoDT.codigoUsuarioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioNull()
            Me(Me.tableCxpNotasCreditoDT.codigoUsuarioColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class NotasCreditoDT_OldRow
        Inherits Global.System.Data.DataRow
        
        Private tableNotasCreditoDT_Old As NotasCreditoDT_OldDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableNotasCreditoDT_Old = CType(Me.Table,NotasCreditoDT_OldDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioDevolucion() As String
            Get
                Try 
                    Return CType(Me(Me.tableNotasCreditoDT_Old.folioDevolucionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioDevolucion' in table 'NotasCreditoDT_Old' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNotasCreditoDT_Old.folioDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoSucursal() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNotasCreditoDT_Old.codigoSucursalColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoSucursal' in table 'NotasCreditoDT_Old' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNotasCreditoDT_Old.codigoSucursalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProveedor() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableNotasCreditoDT_Old.codigoProveedorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProveedor' in table 'NotasCreditoDT_Old' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableNotasCreditoDT_Old.codigoProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioCompra() As String
            Get
                Try 
                    Return CType(Me(Me.tableNotasCreditoDT_Old.folioCompraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioCompra' in table 'NotasCreditoDT_Old' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNotasCreditoDT_Old.folioCompraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property documento() As String
            Get
                Try 
                    Return CType(Me(Me.tableNotasCreditoDT_Old.documentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'documento' in table 'NotasCreditoDT_Old' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNotasCreditoDT_Old.documentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaDevolucion() As Date
            Get
                Try 
                    Return CType(Me(Me.tableNotasCreditoDT_Old.fechaDevolucionColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaDevolucion' in table 'NotasCreditoDT_Old' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNotasCreditoDT_Old.fechaDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableNotasCreditoDT_Old.importeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'NotasCreditoDT_Old' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNotasCreditoDT_Old.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property aplicar() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableNotasCreditoDT_Old.aplicarColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'aplicar' in table 'NotasCreditoDT_Old' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableNotasCreditoDT_Old.aplicarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioDevolucionNull() As Boolean
            Return Me.IsNull(Me.tableNotasCreditoDT_Old.folioDevolucionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioDevolucionNull()
            Me(Me.tableNotasCreditoDT_Old.folioDevolucionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoSucursalNull() As Boolean
            Return Me.IsNull(Me.tableNotasCreditoDT_Old.codigoSucursalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoSucursalNull()
            Me(Me.tableNotasCreditoDT_Old.codigoSucursalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProveedorNull() As Boolean
            Return Me.IsNull(Me.tableNotasCreditoDT_Old.codigoProveedorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProveedorNull()
            Me(Me.tableNotasCreditoDT_Old.codigoProveedorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioCompraNull() As Boolean
            Return Me.IsNull(Me.tableNotasCreditoDT_Old.folioCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioCompraNull()
            Me(Me.tableNotasCreditoDT_Old.folioCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdocumentoNull() As Boolean
            Return Me.IsNull(Me.tableNotasCreditoDT_Old.documentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdocumentoNull()
            Me(Me.tableNotasCreditoDT_Old.documentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaDevolucionNull() As Boolean
            Return Me.IsNull(Me.tableNotasCreditoDT_Old.fechaDevolucionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaDevolucionNull()
            Me(Me.tableNotasCreditoDT_Old.fechaDevolucionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNull() As Boolean
            Return Me.IsNull(Me.tableNotasCreditoDT_Old.importeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNull()
            Me(Me.tableNotasCreditoDT_Old.importeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsaplicarNull() As Boolean
            Return Me.IsNull(Me.tableNotasCreditoDT_Old.aplicarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetaplicarNull()
            Me(Me.tableNotasCreditoDT_Old.aplicarColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class consultaSaldoProveedoresDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableconsultaSaldoProveedoresDT As consultaSaldoProveedoresDTDataTable
        
    End Class
    
End Class
