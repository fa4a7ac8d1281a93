Option Strict Off
Option Explicit On

Partial Public Class DevolucionesDS
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub ticketCabeceroWebRowChangeEventHandler(ByVal sender As Object, ByVal e As ticketCabeceroWebRowChangeEvent)
    
    '''<summary>
    '''Delegado de fila para el evento VentasDetDTRowChanged.
    '''</summary>
    Public Delegate Sub VentasDetDTRowChangeEventHandler(ByVal sender As Object, ByVal e As VentasDetDTRowChangeEvent)
    
    '''<summary>
    '''Delegado de fila para el evento VentasCabListadoDTRowChanged.
    '''</summary>
    Public Delegate Sub VentasCabListadoDTRowChangeEventHandler(ByVal sender As Object, ByVal e As VentasCabListadoDTRowChangeEvent)
    
    '''<summary>
    '''Delegado de fila para el evento ReporteDevolucionesDTRowChanged.
    '''</summary>
    Public Delegate Sub ReporteDevolucionesDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ReporteDevolucionesDTRowChangeEvent)
    
    '''<summary>
    '''Delegado de fila para el evento ReporteDevolucionesVistaDTRowChanged.
    '''</summary>
    Public Delegate Sub ReporteDevolucionesVistaDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ReporteDevolucionesVistaDTRowChangeEvent)
    
    '''<summary>
    '''Delegado de fila para el evento DevolucionDTRowChanged.
    '''</summary>
    Public Delegate Sub DevolucionDTRowChangeEventHandler(ByVal sender As Object, ByVal e As DevolucionDTRowChangeEvent)
    
    '''<summary>
    '''Delegado de fila para el evento DevolucionesEgresosDTRowChanged.
    '''</summary>
    Public Delegate Sub DevolucionesEgresosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As DevolucionesEgresosDTRowChangeEvent)
    
    Public Delegate Sub venDevolucionesDetRowChangeEventHandler(ByVal sender As Object, ByVal e As venDevolucionesDetRowChangeEvent)
    
    Public Delegate Sub venDevolucionesCabRowChangeEventHandler(ByVal sender As Object, ByVal e As venDevolucionesCabRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ticketCabeceroWebRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ticketCabeceroWebRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ticketCabeceroWebRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row As ticketCabeceroWebRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VentasDetDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VentasDetDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VentasDetDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row As VentasDetDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class VentasCabListadoDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As VentasCabListadoDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As VentasCabListadoDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row As VentasCabListadoDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReporteDevolucionesDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReporteDevolucionesDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReporteDevolucionesDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row As ReporteDevolucionesDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ReporteDevolucionesVistaDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ReporteDevolucionesVistaDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ReporteDevolucionesVistaDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row As ReporteDevolucionesVistaDTRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
