Option Strict Off
Option Explicit On

Partial Public Class ClientesDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PagosDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoUsuarioCancelacionNull() As Boolean
            Return Me.IsNull(Me.tablePagosDT.codigoUsuarioCancelacionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoUsuarioCancelacionNull()
            Me(Me.tablePagosDT.codigoUsuarioCancelacionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ClientesEmpleadosDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableClientesEmpleadosDT As ClientesEmpleadosDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClientesEmpleadosDT = CType(Me.Table,ClientesEmpleadosDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Return CType(Me(Me.tableClientesEmpleadosDT.codigoClienteColumn),Integer)
            End Get
            Set
                Me(Me.tableClientesEmpleadosDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoEmpleado() As Integer
            Get
                Return CType(Me(Me.tableClientesEmpleadosDT.codigoEmpleadoColumn),Integer)
            End Get
            Set
                Me(Me.tableClientesEmpleadosDT.codigoEmpleadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreEmpleado() As String
            Get
                Return CType(Me(Me.tableClientesEmpleadosDT.nombreEmpleadoColumn),String)
            End Get
            Set
                Me(Me.tableClientesEmpleadosDT.nombreEmpleadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property numeroNomina() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesEmpleadosDT.numeroNominaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'numeroNomina' in table 'ClientesEmpleadosDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesEmpleadosDT.numeroNominaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property limitarCredito() As Boolean
            Get
                Return CType(Me(Me.tableClientesEmpleadosDT.limitarCreditoColumn),Boolean)
            End Get
            Set
                Me(Me.tableClientesEmpleadosDT.limitarCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnumeroNominaNull() As Boolean
            Return Me.IsNull(Me.tableClientesEmpleadosDT.numeroNominaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnumeroNominaNull()
            Me(Me.tableClientesEmpleadosDT.numeroNominaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ClientesInformacionCreditoDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableClientesInformacionCreditoDT As ClientesInformacionCreditoDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableClientesInformacionCreditoDT = CType(Me.Table,ClientesInformacionCreditoDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Return CType(Me(Me.tableClientesInformacionCreditoDT.codigoClienteColumn),Integer)
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property tipoPrecio() As String
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.tipoPrecioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'tipoPrecio' in table 'ClientesInformacionCreditoDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.tipoPrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property limiteCredito() As Double
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.limiteCreditoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'limiteCredito' in table 'ClientesInformacionCreditoDT' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.limiteCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property diasCredito() As Short
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.diasCreditoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'diasCredito' in table 'ClientesInformacionCreditoDT' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.diasCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descuentoGeneral() As Double
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.descuentoGeneralColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descuentoGeneral' in table 'ClientesInformacionCreditoDT'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.descuentoGeneralColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property emitirContraVales() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.emitirContraValesColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'emitirContraVales' in table 'ClientesInformacionCreditoDT"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.emitirContraValesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property limitarCredito() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.limitarCreditoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'limitarCredito' in table 'ClientesInformacionCreditoDT' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.limitarCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property suspendido() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.suspendidoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'suspendido' in table 'ClientesInformacionCreditoDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.suspendidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property porcentajeCopago() As Double
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.porcentajeCopagoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'porcentajeCopago' in table 'ClientesInformacionCreditoDT' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.porcentajeCopagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importeCopago() As Double
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.importeCopagoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importeCopago' in table 'ClientesInformacionCreditoDT' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.importeCopagoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property saldo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.saldoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldo' in table 'ClientesInformacionCreditoDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.saldoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property saldoAFavor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableClientesInformacionCreditoDT.saldoAFavorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldoAFavor' in table 'ClientesInformacionCreditoDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableClientesInformacionCreditoDT.saldoAFavorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoPrecioNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.tipoPrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoPrecioNull()
            Me(Me.tableClientesInformacionCreditoDT.tipoPrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslimiteCreditoNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.limiteCreditoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlimiteCreditoNull()
            Me(Me.tableClientesInformacionCreditoDT.limiteCreditoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdiasCreditoNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.diasCreditoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdiasCreditoNull()
            Me(Me.tableClientesInformacionCreditoDT.diasCreditoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescuentoGeneralNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.descuentoGeneralColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescuentoGeneralNull()
            Me(Me.tableClientesInformacionCreditoDT.descuentoGeneralColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsemitirContraValesNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.emitirContraValesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetemitirContraValesNull()
            Me(Me.tableClientesInformacionCreditoDT.emitirContraValesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslimitarCreditoNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.limitarCreditoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlimitarCreditoNull()
            Me(Me.tableClientesInformacionCreditoDT.limitarCreditoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssuspendidoNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.suspendidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsuspendidoNull()
            Me(Me.tableClientesInformacionCreditoDT.suspendidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsporcentajeCopagoNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.porcentajeCopagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetporcentajeCopagoNull()
            Me(Me.tableClientesInformacionCreditoDT.porcentajeCopagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteCopagoNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.importeCopagoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteCopagoNull()
            Me(Me.tableClientesInformacionCreditoDT.importeCopagoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssaldoNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.saldoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsaldoNull()
            Me(Me.tableClientesInformacionCreditoDT.saldoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssaldoAFavorNull() As Boolean
            Return Me.IsNull(Me.tableClientesInformacionCreditoDT.saldoAFavorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsaldoAFavorNull()
            Me(Me.tableClientesInformacionCreditoDT.saldoAFavorColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class catClientesDTRow
        Inherits Global.System.Data.DataRow
        
        Private tablecatClientesDT As catClientesDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablecatClientesDT = CType(Me.Table,catClientesDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As String
            Get
                Return CType(Me(Me.tablecatClientesDT.codigoClienteColumn),String)
            End Get
            Set
                Me(Me.tablecatClientesDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tablecatClientesDT.nombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreCliente' in table 'catClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablecatClientesDT.nombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreClienteNull() As Boolean
            Return Me.IsNull(Me.tablecatClientesDT.nombreClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreClienteNull()
            Me(Me.tablecatClientesDT.nombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class VentasCreditoDetDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableVentasCreditoDetDT As VentasCreditoDetDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVentasCreditoDetDT = CType(Me.Table,VentasCreditoDetDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property folioVenta() As String
            Get
                Try 
                    Return CType(Me(Me.tableVentasCreditoDetDT.folioVentaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'folioVenta' in table 'VentasCreditoDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCreditoDetDT.folioVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoProducto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVentasCreditoDetDT.codigoProductoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoProducto' in table 'VentasCreditoDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCreditoDetDT.codigoProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoRelacionado() As String
            Get
                Try 
                    Return CType(Me(Me.tableVentasCreditoDetDT.codigoRelacionadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoRelacionado' in table 'VentasCreditoDetDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCreditoDetDT.codigoRelacionadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionProducto() As String
            Get
                Try 
                    Return CType(Me(Me.tableVentasCreditoDetDT.descripcionProductoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionProducto' in table 'VentasCreditoDetDT' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCreditoDetDT.descripcionProductoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVentasCreditoDetDT.cantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cantidad' in table 'VentasCreditoDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCreditoDetDT.cantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property precio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVentasCreditoDetDT.precioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'precio' in table 'VentasCreditoDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCreditoDetDT.precioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property importe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableVentasCreditoDetDT.importeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'importe' in table 'VentasCreditoDetDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVentasCreditoDetDT.importeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfolioVentaNull() As Boolean
            Return Me.IsNull(Me.tableVentasCreditoDetDT.folioVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfolioVentaNull()
            Me(Me.tableVentasCreditoDetDT.folioVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoProductoNull() As Boolean
            Return Me.IsNull(Me.tableVentasCreditoDetDT.codigoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoProductoNull()
            Me(Me.tableVentasCreditoDetDT.codigoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableVentasCreditoDetDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableVentasCreditoDetDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableVentasCreditoDetDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableVentasCreditoDetDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscantidadNull() As Boolean
            Return Me.IsNull(Me.tableVentasCreditoDetDT.cantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcantidadNull()
            Me(Me.tableVentasCreditoDetDT.cantidadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioNull() As Boolean
            Return Me.IsNull(Me.tableVentasCreditoDetDT.precioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioNull()
            Me(Me.tableVentasCreditoDetDT.precioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsimporteNull() As Boolean
            Return Me.IsNull(Me.tableVentasCreditoDetDT.importeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetimporteNull()
            Me(Me.tableVentasCreditoDetDT.importeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class consultaSaldoClientesDTRow
        Inherits Global.System.Data.DataRow
        
        Private tableconsultaSaldoClientesDT As consultaSaldoClientesDTDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableconsultaSaldoClientesDT = CType(Me.Table,consultaSaldoClientesDTDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property nombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableconsultaSaldoClientesDT.nombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nombreCliente' in table 'consultaSaldoClientesDT' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableconsultaSaldoClientesDT.nombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property saldoNeto() As Double
            Get
                Try 
                    Return CType(Me(Me.tableconsultaSaldoClientesDT.saldoNetoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldoNeto' in table 'consultaSaldoClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconsultaSaldoClientesDT.saldoNetoColumn) = value
            End Set
        End Property
    End Class
    
End Class
