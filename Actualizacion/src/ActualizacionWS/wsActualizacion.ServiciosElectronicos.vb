Namespace ActualizacionWS

    'Operaciones del servicio web que sólo usa el servicio de Windows (resumen y estatus de los servicios electrónicos).
    Partial Public Class wsActualizacion

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/GuardaMovimientosServiciosElectronicos", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function GuardaMovimientosServiciosElectronicos(ByVal resumenServicios As System.Data.DataTable) As String
            Dim results() As Object = Me.Invoke("GuardaMovimientosServiciosElectronicos", New Object() {resumenServicios})
            Return CType(results(0), String)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://belvovio.torvavan.com.mx/actualizaServiciosActivos", RequestNamespace:="http://belvovio.torvavan.com.mx/", ResponseNamespace:="http://belvovio.torvavan.com.mx/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
        Public Function actualizaServiciosActivos(ByVal serviciosActivos As System.Data.DataTable) As String
            Dim results() As Object = Me.Invoke("actualizaServiciosActivos", New Object() {serviciosActivos})
            Return CType(results(0), String)
        End Function
    End Class
End Namespace
