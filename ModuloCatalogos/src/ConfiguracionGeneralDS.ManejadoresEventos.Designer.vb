Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub BonificacionNCGridDTRowChangeEventHandler(ByVal sender As Object, ByVal e As BonificacionNCGridDTRowChangeEvent)
    
    Public Delegate Sub CambioPreciosGridDTRowChangeEventHandler(ByVal sender As Object, ByVal e As CambioPreciosGridDTRowChangeEvent)
    
    Public Delegate Sub CatalogoGridDTRowChangeEventHandler(ByVal sender As Object, ByVal e As CatalogoGridDTRowChangeEvent)
    
    Public Delegate Sub ConfiguracionFacturaElectronicaDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ConfiguracionFacturaElectronicaDTRowChangeEvent)
    
    Public Delegate Sub ConfiguracionGeneralDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ConfiguracionGeneralDTRowChangeEvent)
    
    Public Delegate Sub FacturasGridDTRowChangeEventHandler(ByVal sender As Object, ByVal e As FacturasGridDTRowChangeEvent)
    
    Public Delegate Sub LayOutBonificacionNCDTRowChangeEventHandler(ByVal sender As Object, ByVal e As LayOutBonificacionNCDTRowChangeEvent)
    
    Public Delegate Sub LayOutCambioPreciosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As LayOutCambioPreciosDTRowChangeEvent)
    
    Public Delegate Sub LayOutCatalogoDTRowChangeEventHandler(ByVal sender As Object, ByVal e As LayOutCatalogoDTRowChangeEvent)
    
    Public Delegate Sub LayOutFacturasDTRowChangeEventHandler(ByVal sender As Object, ByVal e As LayOutFacturasDTRowChangeEvent)
    
    Public Delegate Sub LayOutPedidosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As LayOutPedidosDTRowChangeEvent)
    
    Public Delegate Sub LayOutPreciosOfertasDTRowChangeEventHandler(ByVal sender As Object, ByVal e As LayOutPreciosOfertasDTRowChangeEvent)
    
    Public Delegate Sub LayOutPreciosPedidosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As LayOutPreciosPedidosDTRowChangeEvent)
    
    Public Delegate Sub LayOutProveedoresDTRowChangeEventHandler(ByVal sender As Object, ByVal e As LayOutProveedoresDTRowChangeEvent)
    
    Public Delegate Sub PreciosOfertasGridDTRowChangeEventHandler(ByVal sender As Object, ByVal e As PreciosOfertasGridDTRowChangeEvent)
    
    Public Delegate Sub PreciosPedidosGridDTRowChangeEventHandler(ByVal sender As Object, ByVal e As PreciosPedidosGridDTRowChangeEvent)
    
    Public Delegate Sub RitmoDeVentasDTRowChangeEventHandler(ByVal sender As Object, ByVal e As RitmoDeVentasDTRowChangeEvent)
    
    Public Delegate Sub catalagoGastosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As catalagoGastosDTRowChangeEvent)
    
    Public Delegate Sub configuracionGastosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As configuracionGastosDTRowChangeEvent)
    
    Public Delegate Sub impresorasDTRowChangeEventHandler(ByVal sender As Object, ByVal e As impresorasDTRowChangeEvent)
    
    Public Delegate Sub serviciosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As serviciosDTRowChangeEvent)
    
    Public Delegate Sub telefonicasLDI_DTRowChangeEventHandler(ByVal sender As Object, ByVal e As telefonicasLDI_DTRowChangeEvent)
    
    Partial Public Class configuracionGastosDTRowChangeEvent
        Inherits Global.System.EventArgs
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As configuracionGastosDTRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row As configuracionGastosDTRow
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
