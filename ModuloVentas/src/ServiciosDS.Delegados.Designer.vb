Partial Public Class ServiciosDS
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Partial Public Class Conciliacion3VServyTAERowChangeEvent
        Inherits Global.System.EventArgs
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Delegate Sub Conciliacion3VServyTAERowChangeEventHandler(ByVal sender As Object, ByVal e As Conciliacion3VServyTAERowChangeEvent)

    Public Delegate Sub CamposRespuestaDTRowChangeEventHandler(ByVal sender As Object, ByVal e As CamposRespuestaDTRowChangeEvent)

    Public Delegate Sub conciliacionDTRowChangeEventHandler(ByVal sender As Object, ByVal e As conciliacionDTRowChangeEvent)

    Public Delegate Sub ConciliacionDatalogicDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ConciliacionDatalogicDTRowChangeEvent)

    Public Delegate Sub detalleTelefonicaDTRowChangeEventHandler(ByVal sender As Object, ByVal e As detalleTelefonicaDTRowChangeEvent)

    Public Delegate Sub remesasDTRowChangeEventHandler(ByVal sender As Object, ByVal e As remesasDTRowChangeEvent)

    Public Delegate Sub serviciosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As serviciosDTRowChangeEvent)

    Public Delegate Sub ServiciosElectronicosDTRowChangeEventHandler(ByVal sender As Object, ByVal e As ServiciosElectronicosDTRowChangeEvent)

    Public Delegate Sub telefonicasDTRowChangeEventHandler(ByVal sender As Object, ByVal e As telefonicasDTRowChangeEvent)

End Class
