Option Strict Off
Option Explicit On

Partial Public Class ProductosDS
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub ProductosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductosDTRowChangeEvent)
    
    Public Delegate Sub ProductosCodigosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductosCodigosDTRowChangeEvent)
    
    Public Delegate Sub ListadoConsultaDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ListadoConsultaDTRowChangeEvent)
    
    Public Delegate Sub ProveedoresCodigosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ProveedoresCodigosDTRowChangeEvent)
    
    Public Delegate Sub ProveedoresCodigosGridDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ProveedoresCodigosGridDTRowChangeEvent)
    
    Public Delegate Sub MensajesGridDTRowChangeEventHandler(ByVal sender As Object, ByVal e As MensajesGridDTRowChangeEvent)
    
    Public Delegate Sub MensajesDTRowChangeEventHandler(ByVal sender As Object, ByVal e As MensajesDTRowChangeEvent)
    
    Public Delegate Sub CambioPreciosGridDTRowChangeEventHandler(ByVal sender As Object, ByVal e As CambioPreciosGridDTRowChangeEvent)
    
    Public Delegate Sub CambioPreciosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As CambioPreciosDTRowChangeEvent)
    
    Public Delegate Sub ProductosIntegracionDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductosIntegracionDTRowChangeEvent)
    
    Public Delegate Sub ProductosIntegracionCabDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductosIntegracionCabDTRowChangeEvent)
    
    Public Delegate Sub ProductosIntegracionBaseDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ProductosIntegracionBaseDTRowChangeEvent)
    
    Partial Public Class ProductosIntegracionBaseDTRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property activo() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.activoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'activo' in table 'ProductosIntegracionBaseDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.activoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property descripcionDepartamento() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.descripcionDepartamentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'descripcionDepartamento' in table 'ProductosIntegracionBaseD"& _ 
                            "T' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.descripcionDepartamentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property claveMensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.claveMensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'claveMensaje' in table 'ProductosIntegracionBaseDT' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.claveMensajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property mensaje() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.mensajeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'mensaje' in table 'ProductosIntegracionBaseDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.mensajeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property caducidad() As String
            Get
                Try 
                    Return CType(Me(Me.tableProductosIntegracionBaseDT.caducidadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'caducidad' in table 'ProductosIntegracionBaseDT' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProductosIntegracionBaseDT.caducidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseleccionadoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.seleccionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseleccionadoNull()
            Me(Me.tableProductosIntegracionBaseDT.seleccionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscodigoRelacionadoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.codigoRelacionadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcodigoRelacionadoNull()
            Me(Me.tableProductosIntegracionBaseDT.codigoRelacionadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionProductoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.descripcionProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionProductoNull()
            Me(Me.tableProductosIntegracionBaseDT.descripcionProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsaplicaIVANull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.aplicaIVAColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetaplicaIVANull()
            Me(Me.tableProductosIntegracionBaseDT.aplicaIVAColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFarmaciaCompraNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.precioFarmaciaCompraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFarmaciaCompraNull()
            Me(Me.tableProductosIntegracionBaseDT.precioFarmaciaCompraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioPublicoVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.precioPublicoVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioPublicoVentaNull()
            Me(Me.tableProductosIntegracionBaseDT.precioPublicoVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdescuento1Null() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.descuento1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdescuento1Null()
            Me(Me.tableProductosIntegracionBaseDT.descuento1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioFinalVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.precioFinalVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioFinalVentaNull()
            Me(Me.tableProductosIntegracionBaseDT.precioFinalVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmargenPrecioFinalVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.margenPrecioFinalVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmargenPrecioFinalVentaNull()
            Me(Me.tableProductosIntegracionBaseDT.margenPrecioFinalVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Isdescuento2Null() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.descuento2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Setdescuento2Null()
            Me(Me.tableProductosIntegracionBaseDT.descuento2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsprecioEspecialVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.precioEspecialVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetprecioEspecialVentaNull()
            Me(Me.tableProductosIntegracionBaseDT.precioEspecialVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmargenPrecioEspecialVentaNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.margenPrecioEspecialVentaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmargenPrecioEspecialVentaNull()
            Me(Me.tableProductosIntegracionBaseDT.margenPrecioEspecialVentaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IstipoProductoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.tipoProductoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SettipoProductoNull()
            Me(Me.tableProductosIntegracionBaseDT.tipoProductoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsseguimientoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.seguimientoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetseguimientoNull()
            Me(Me.tableProductosIntegracionBaseDT.seguimientoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsactivoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.activoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetactivoNull()
            Me(Me.tableProductosIntegracionBaseDT.activoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsdescripcionDepartamentoNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.descripcionDepartamentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetdescripcionDepartamentoNull()
            Me(Me.tableProductosIntegracionBaseDT.descripcionDepartamentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsclaveMensajeNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.claveMensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetclaveMensajeNull()
            Me(Me.tableProductosIntegracionBaseDT.claveMensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsmensajeNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.mensajeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetmensajeNull()
            Me(Me.tableProductosIntegracionBaseDT.mensajeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscaducidadNull() As Boolean
            Return Me.IsNull(Me.tableProductosIntegracionBaseDT.caducidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcaducidadNull()
            Me(Me.tableProductosIntegracionBaseDT.caducidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProductosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProductosDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProductosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProductosDTRow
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
    Public Class ProductosCodigosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProductosCodigosDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProductosCodigosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProductosCodigosDTRow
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
    Public Class ListadoConsultaDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ListadoConsultaDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ListadoConsultaDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ListadoConsultaDTRow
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
    Public Class ProveedoresCodigosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProveedoresCodigosDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProveedoresCodigosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProveedoresCodigosDTRow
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
    Public Class ProveedoresCodigosGridDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProveedoresCodigosGridDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProveedoresCodigosGridDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProveedoresCodigosGridDTRow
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
    Public Class MensajesGridDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MensajesGridDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MensajesGridDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MensajesGridDTRow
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
    Public Class MensajesDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MensajesDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MensajesDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MensajesDTRow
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
    Public Class CambioPreciosGridDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CambioPreciosGridDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CambioPreciosGridDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CambioPreciosGridDTRow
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
    Public Class CambioPreciosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As CambioPreciosDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As CambioPreciosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As CambioPreciosDTRow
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
    Public Class ProductosIntegracionDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProductosIntegracionDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProductosIntegracionDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProductosIntegracionDTRow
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
    Public Class ProductosIntegracionCabDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProductosIntegracionCabDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProductosIntegracionCabDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProductosIntegracionCabDTRow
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
    Public Class ProductosIntegracionBaseDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As ProductosIntegracionBaseDTRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As ProductosIntegracionBaseDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As ProductosIntegracionBaseDTRow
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
End Class
