Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace CirculoDeLaSaludWS
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub ActivateCardUserCompletedEventHandler(ByVal sender As Object, ByVal e As ActivateCardUserCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub Create_Sales_Folio_RecetaCompletedEventHandler(ByVal sender As Object, ByVal e As Create_Sales_Folio_RecetaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetBonusProductCompletedEventHandler(ByVal sender As Object, ByVal e As GetBonusProductCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetBonusProductListCompletedEventHandler(ByVal sender As Object, ByVal e As GetBonusProductListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetCurpListCompletedEventHandler(ByVal sender As Object, ByVal e As GetCurpListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetEstadosListCompletedEventHandler(ByVal sender As Object, ByVal e As GetEstadosListCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetInfoCardCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoCardCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetInfoDevolucionProductosCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoDevolucionProductosCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetInfoMessagesCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoMessagesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetInfoPatientCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoPatientCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetInfoProductCardCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoProductCardCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetInfoProductCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoProductCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetInfoProductoProgramaCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoProductoProgramaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetInfoPromocionProductCompletedEventHandler(ByVal sender As Object, ByVal e As GetInfoPromocionProductCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetPatientPointsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPatientPointsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetProductoAcumulanCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductoAcumulanCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetProductoRedimenCompletedEventHandler(ByVal sender As Object, ByVal e As GetProductoRedimenCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetProgramaPointsCompletedEventHandler(ByVal sender As Object, ByVal e As GetProgramaPointsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetPromocionesEspecialesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPromocionesEspecialesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetPromocionesEspecialesVigentesCompletedEventHandler(ByVal sender As Object, ByVal e As GetPromocionesEspecialesVigentesCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetReposicionesCadenaCompletedEventHandler(ByVal sender As Object, ByVal e As GetReposicionesCadenaCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetReposicionesSucursalCompletedEventHandler(ByVal sender As Object, ByVal e As GetReposicionesSucursalCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetStatementPatientPointsCompletedEventHandler(ByVal sender As Object, ByVal e As GetStatementPatientPointsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub GetStatementPatientProductsCompletedEventHandler(ByVal sender As Object, ByVal e As GetStatementPatientProductsCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub LoginCompletedEventHandler(ByVal sender As Object, ByVal e As LoginCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub LogoutCompletedEventHandler(ByVal sender As Object, ByVal e As LogoutCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub TestConnectCompletedEventHandler(ByVal sender As Object, ByVal e As TestConnectCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub UpdatePatientCompletedEventHandler(ByVal sender As Object, ByVal e As UpdatePatientCompletedEventArgs)
    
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.6387")>  _
    Public Delegate Sub getVersionCompletedEventHandler(ByVal sender As Object, ByVal e As getVersionCompletedEventArgs)
    
End Namespace
