Partial Public Class ClientesDS
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class consultaSaldoClientesDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property limiteCredito() As Double
            Get
                Try 
                    Return CType(Me(Me.tableconsultaSaldoClientesDT.limiteCreditoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'limiteCredito' in table 'consultaSaldoClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconsultaSaldoClientesDT.limiteCreditoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property fechaUltimaVenta() As Date
            Get
                Try 
                    Return CType(Me(Me.tableconsultaSaldoClientesDT.fechaUltimaVentaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fechaUltimaVenta' in table 'consultaSaldoClientesDT' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconsultaSaldoClientesDT.fechaUltimaVentaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ventaAcumulada() As Double
            Get
                Try 
                    Return CType(Me(Me.tableconsultaSaldoClientesDT.ventaAcumuladaColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ventaAcumulada' in table 'consultaSaldoClientesDT' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableconsultaSaldoClientesDT.ventaAcumuladaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property saldo() As Double
            Get
                Try 
                    Return CType(Me(Me.tableconsultaSaldoClientesDT.saldoColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldo' in table 'consultaSaldoClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconsultaSaldoClientesDT.saldoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property saldoAFavor() As Double
            Get
                Try 
                    Return CType(Me(Me.tableconsultaSaldoClientesDT.saldoAFavorColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'saldoAFavor' in table 'consultaSaldoClientesDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableconsultaSaldoClientesDT.saldoAFavorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property creditoDisponible() As Double
            Get
                Try 
                    Return CType(Me(Me.tableconsultaSaldoClientesDT.creditoDisponibleColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'creditoDisponible' in table 'consultaSaldoClientesDT' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableconsultaSaldoClientesDT.creditoDisponibleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property codigoCliente() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableconsultaSaldoClientesDT.codigoClienteColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'codigoCliente' in table 'consultaSaldoClientesDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableconsultaSaldoClientesDT.codigoClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsnombreClienteNull() As Boolean
            Return Me.IsNull(Me.tableconsultaSaldoClientesDT.nombreClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetnombreClienteNull()
            Me(Me.tableconsultaSaldoClientesDT.nombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssaldoNetoNull() As Boolean
            Return Me.IsNull(Me.tableconsultaSaldoClientesDT.saldoNetoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsaldoNetoNull()
            Me(Me.tableconsultaSaldoClientesDT.saldoNetoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IslimiteCreditoNull() As Boolean
            Return Me.IsNull(Me.tableconsultaSaldoClientesDT.limiteCreditoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetlimiteCreditoNull()
            Me(Me.tableconsultaSaldoClientesDT.limiteCreditoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsfechaUltimaVentaNull() As Boolean
            Return Me.IsNull(Me.tableconsultaSaldoClientesDT.fechaUltimaVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetfechaUltimaVentaNull()
            Me(Me.tableconsultaSaldoClientesDT.fechaUltimaVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsventaAcumuladaNull() As Boolean
            Return Me.IsNull(Me.tableconsultaSaldoClientesDT.ventaAcumuladaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetventaAcumuladaNull()
            Me(Me.tableconsultaSaldoClientesDT.ventaAcumuladaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssaldoNull() As Boolean
            Return Me.IsNull(Me.tableconsultaSaldoClientesDT.saldoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsaldoNull()
            Me(Me.tableconsultaSaldoClientesDT.saldoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IssaldoAFavorNull() As Boolean
            Return Me.IsNull(Me.tableconsultaSaldoClientesDT.saldoAFavorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetsaldoAFavorNull()
            Me(Me.tableconsultaSaldoClientesDT.saldoAFavorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscreditoDisponibleNull() As Boolean
            Return Me.IsNull(Me.tableconsultaSaldoClientesDT.creditoDisponibleColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcreditoDisponibleNull()
            Me(Me.tableconsultaSaldoClientesDT.creditoDisponibleColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoClienteNull() As Boolean
            Return Me.IsNull(Me.tableconsultaSaldoClientesDT.codigoClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoClienteNull()
            Me(Me.tableconsultaSaldoClientesDT.codigoClienteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClientesDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ClientesDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ClientesDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ClientesDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClientesListadoDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ClientesListadoDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ClientesListadoDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ClientesListadoDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VentasCreditoCabDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VentasCreditoCabDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VentasCreditoCabDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VentasCreditoCabDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PagosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As PagosDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As PagosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As PagosDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClientesEmpleadosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ClientesEmpleadosDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ClientesEmpleadosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ClientesEmpleadosDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ClientesInformacionCreditoDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ClientesInformacionCreditoDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ClientesInformacionCreditoDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ClientesInformacionCreditoDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class catClientesDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As catClientesDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As catClientesDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As catClientesDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VentasCreditoDetDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VentasCreditoDetDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VentasCreditoDetDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As VentasCreditoDetDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class consultaSaldoClientesDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As consultaSaldoClientesDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As consultaSaldoClientesDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As consultaSaldoClientesDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Delegate Sub ClientesDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ClientesDTRowChangeEvent)
    
    Public Delegate Sub ClientesEmpleadosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ClientesEmpleadosDTRowChangeEvent)
    
    Public Delegate Sub ClientesInformacionCreditoDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ClientesInformacionCreditoDTRowChangeEvent)
    
    Public Delegate Sub ClientesListadoDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ClientesListadoDTRowChangeEvent)
    
    Public Delegate Sub PagosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As PagosDTRowChangeEvent)
    
    Public Delegate Sub VentasCreditoCabDTRowChangeEventHandler(ByVal sender As Object, ByVal e As VentasCreditoCabDTRowChangeEvent)
    
    Public Delegate Sub VentasCreditoDetDTRowChangeEventHandler(ByVal sender As Object, ByVal e As VentasCreditoDetDTRowChangeEvent)
    
    Public Delegate Sub catClientesDTRowChangeEventHandler(ByVal sender As Object, ByVal e As catClientesDTRowChangeEvent)
    
    Public Delegate Sub consultaSaldoClientesDTRowChangeEventHandler(ByVal sender As Object, ByVal e As consultaSaldoClientesDTRowChangeEvent)
End Class
