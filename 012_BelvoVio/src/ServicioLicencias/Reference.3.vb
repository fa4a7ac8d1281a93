Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ServicioLicencias
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActivarProductoCompletedEventHandler(ByVal sender As Object, ByVal e As ActivarProductoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizarLicenciasClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizarLicenciasClienteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub CrearClienteConSerialCompletedEventHandler(ByVal sender As Object, ByVal e As CrearClienteConSerialCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ObtenerDatosServidorLicenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ObtenerDatosServidorLicenciaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RegistrarUsuarioActivarLicenciaCompletedEventHandler(ByVal sender As Object, ByVal e As RegistrarUsuarioActivarLicenciaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RegresaLicenciasAnterioresCompletedEventHandler(ByVal sender As Object, ByVal e As RegresaLicenciasAnterioresCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RevocarLicenciaCompletedEventHandler(ByVal sender As Object, ByVal e As RevocarLicenciaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub VerificarExisteProductoPorHuellaDigitalCompletedEventHandler(ByVal sender As Object, ByVal e As VerificarExisteProductoPorHuellaDigitalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub registrarClienteCompletedEventHandler(ByVal sender As Object, ByVal e As registrarClienteCompletedEventArgs)
End Namespace
