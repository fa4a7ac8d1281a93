Partial Public Class InventariosDS
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub invKardexExistenciaLoteRowChangeEventHandler(ByVal sender As Object, ByVal e As invKardexExistenciaLoteRowChangeEvent)
    
    Public Delegate Sub invKardexLotesDTRowChangeEventHandler(ByVal sender As Object, ByVal e As invKardexLotesDTRowChangeEvent)
    
    Public Delegate Sub invListadoTomaInventarioCabDTRowChangeEventHandler(ByVal sender As Object, ByVal e As invListadoTomaInventarioCabDTRowChangeEvent)
    
    Public Delegate Sub invListadoTomaInventarioDetDTRowChangeEventHandler(ByVal sender As Object, ByVal e As invListadoTomaInventarioDetDTRowChangeEvent)
    
    Public Delegate Sub invMovimientosInventarioGeneralDTRowChangeEventHandler(ByVal sender As Object, ByVal e As invMovimientosInventarioGeneralDTRowChangeEvent)
    
    Public Delegate Sub invReportesInventarioDTRowChangeEventHandler(ByVal sender As Object, ByVal e As invReportesInventarioDTRowChangeEvent)
    
    Public Delegate Sub invRptMovIndividualRowChangeEventHandler(ByVal sender As Object, ByVal e As invRptMovIndividualRowChangeEvent)
    
    Public Delegate Sub productosAjusteDTRowChangeEventHandler(ByVal sender As Object, ByVal e As productosAjusteDTRowChangeEvent)
    
End Class
