Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ActualizacionWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaCatalogoCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaCatalogoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaImagenesCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaImagenesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaImpresorasCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaImpresorasCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaInformacionClienteCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaInformacionClienteCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaMensajesBannerCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaMensajesBannerCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizaServiciosCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaServiciosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActualizacionesDisponiblesCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizacionesDisponiblesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ArchivosIgualesCompletedEventHandler(ByVal sender As Object, ByVal e As ArchivosIgualesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetUpdatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetUpdatesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GuardaMovimientosCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaMovimientosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GuardaMovimientosServiciosElectronicosCompletedEventHandler(ByVal sender As Object, ByVal e As GuardaMovimientosServiciosElectronicosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GuardarExcepcionCompletedEventHandler(ByVal sender As Object, ByVal e As GuardarExcepcionCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RegresaColoniasCompletedEventHandler(ByVal sender As Object, ByVal e As RegresaColoniasCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub RegresaEstadosCompletedEventHandler(ByVal sender As Object, ByVal e As RegresaEstadosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub actualizaServiciosActivosCompletedEventHandler(ByVal sender As Object, ByVal e As actualizaServiciosActivosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub descargarArchivoCompletedEventHandler(ByVal sender As Object, ByVal e As descargarArchivoCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub descargarScriptCompletedEventHandler(ByVal sender As Object, ByVal e As descargarScriptCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum eTipoPromocion
        
        '''<remarks/>
        NoAplica
        
        '''<remarks/>
        Porcentaje
        
        '''<remarks/>
        MontoDescuento
        
        '''<remarks/>
        CompraXGratisY
        
        '''<remarks/>
        CompraAllevaB
    End Enum
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.6421"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://tempuri.org/")>  _
    Public Enum eAfectaSobre
        
        '''<remarks/>
        NoAplica
        
        '''<remarks/>
        PrecioPublico
        
        '''<remarks/>
        NotaVenta
        
        '''<remarks/>
        MonederoElectronico
    End Enum
    
End Namespace
