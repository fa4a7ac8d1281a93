Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracionGeneralDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columncodigoSucursal = New Global.System.Data.DataColumn("codigoSucursal", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoSucursal)
            Me.columnnivel = New Global.System.Data.DataColumn("nivel", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnivel)
            Me.columnpermitirMultiplesSesiones = New Global.System.Data.DataColumn("permitirMultiplesSesiones", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpermitirMultiplesSesiones)
            Me.columnimprimirLogoEnFactura = New Global.System.Data.DataColumn("imprimirLogoEnFactura", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimprimirLogoEnFactura)
            Me.columnrestringirMargen = New Global.System.Data.DataColumn("restringirMargen", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrestringirMargen)
            Me.columnpermitirDevolucionesCredito = New Global.System.Data.DataColumn("permitirDevolucionesCredito", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpermitirDevolucionesCredito)
            Me.columnpresupuestoVenta = New Global.System.Data.DataColumn("presupuestoVenta", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpresupuestoVenta)
            Me.columnfondoMaximoCaja = New Global.System.Data.DataColumn("fondoMaximoCaja", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfondoMaximoCaja)
            Me.columnporcentajeUtilidadMinima = New Global.System.Data.DataColumn("porcentajeUtilidadMinima", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeUtilidadMinima)
            Me.columnredondeo = New Global.System.Data.DataColumn("redondeo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnredondeo)
            Me.columnimprimirTicketVenta = New Global.System.Data.DataColumn("imprimirTicketVenta", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimprimirTicketVenta)
            Me.columnpedidosReposicionVenta = New Global.System.Data.DataColumn("pedidosReposicionVenta", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpedidosReposicionVenta)
            Me.columnexistenciaNegativo = New Global.System.Data.DataColumn("existenciaNegativo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnexistenciaNegativo)
            Me.columnTasaIVA = New Global.System.Data.DataColumn("TasaIVA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTasaIVA)
            Me.columnrutaRespaldo = New Global.System.Data.DataColumn("rutaRespaldo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrutaRespaldo)
            Me.columnpagoConTarjetaCDP = New Global.System.Data.DataColumn("pagoConTarjetaCDP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpagoConTarjetaCDP)
            Me.columnURLCDP = New Global.System.Data.DataColumn("URLCDP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnURLCDP)
            Me.columncompaniaCDP = New Global.System.Data.DataColumn("companiaCDP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncompaniaCDP)
            Me.columnbranchCDP = New Global.System.Data.DataColumn("branchCDP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnbranchCDP)
            Me.columnusuarioCDP = New Global.System.Data.DataColumn("usuarioCDP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioCDP)
            Me.columncontrasenaCDP = New Global.System.Data.DataColumn("contrasenaCDP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontrasenaCDP)
            Me.columnmerchantCDP = New Global.System.Data.DataColumn("merchantCDP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmerchantCDP)
            Me.columnpagoConTarjetaLDI = New Global.System.Data.DataColumn("pagoConTarjetaLDI", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpagoConTarjetaLDI)
            Me.columnventaTAELDI = New Global.System.Data.DataColumn("ventaTAELDI", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnventaTAELDI)
            Me.columnservidorLDI = New Global.System.Data.DataColumn("servidorLDI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservidorLDI)
            Me.columnpuertoLDI = New Global.System.Data.DataColumn("puertoLDI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpuertoLDI)
            Me.columnempresaLDI = New Global.System.Data.DataColumn("empresaLDI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnempresaLDI)
            Me.columnventaTAEPagaTodo = New Global.System.Data.DataColumn("ventaTAEPagaTodo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnventaTAEPagaTodo)
            Me.columnpagoEmpresasPagaTodo = New Global.System.Data.DataColumn("pagoEmpresasPagaTodo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpagoEmpresasPagaTodo)
            Me.columnrespaldarAutomaticamente = New Global.System.Data.DataColumn("respaldarAutomaticamente", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrespaldarAutomaticamente)
            Me.columncodigoImpresora = New Global.System.Data.DataColumn("codigoImpresora", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncodigoImpresora)
            Me.columnrutaImpresora = New Global.System.Data.DataColumn("rutaImpresora", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrutaImpresora)
            Me.columnutilizarCajonDinero = New Global.System.Data.DataColumn("utilizarCajonDinero", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnutilizarCajonDinero)
            Me.columndiasVenta = New Global.System.Data.DataColumn("diasVenta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndiasVenta)
            Me.columnpagoEmpresasLDI = New Global.System.Data.DataColumn("pagoEmpresasLDI", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpagoEmpresasLDI)
            Me.columnnumeroAfiliacionLDI = New Global.System.Data.DataColumn("numeroAfiliacionLDI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnumeroAfiliacionLDI)
            Me.columnimprimirTicketEnPinPadLDI = New Global.System.Data.DataColumn("imprimirTicketEnPinPadLDI", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimprimirTicketEnPinPadLDI)
            Me.columnhrsVigenciaCotizaciones = New Global.System.Data.DataColumn("hrsVigenciaCotizaciones", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhrsVigenciaCotizaciones)
            Me.columnapartarInventarioCotizaciones = New Global.System.Data.DataColumn("apartarInventarioCotizaciones", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnapartarInventarioCotizaciones)
            Me.columncolumnasTicket = New Global.System.Data.DataColumn("columnasTicket", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolumnasTicket)
            Me.columnlogoEmpresa = New Global.System.Data.DataColumn("logoEmpresa", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnlogoEmpresa)
            Me.columnpedirLoteCaducidad = New Global.System.Data.DataColumn("pedirLoteCaducidad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpedirLoteCaducidad)
            Me.columnmesesCaducidad = New Global.System.Data.DataColumn("mesesCaducidad", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmesesCaducidad)
            Me.columnproveedorPedidos = New Global.System.Data.DataColumn("proveedorPedidos", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproveedorPedidos)
            Me.columnporcentajeVentajaProveedor = New Global.System.Data.DataColumn("porcentajeVentajaProveedor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnporcentajeVentajaProveedor)
            Me.columnusuarioRecetaSALUTIS = New Global.System.Data.DataColumn("usuarioRecetaSALUTIS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioRecetaSALUTIS)
            Me.columncontraseñaRecetaSALUTIS = New Global.System.Data.DataColumn("contraseñaRecetaSALUTIS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontraseñaRecetaSALUTIS)
            Me.columnregimenFiscal = New Global.System.Data.DataColumn("regimenFiscal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnregimenFiscal)
            Me.columncontraseñaVendedor = New Global.System.Data.DataColumn("contraseñaVendedor", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontraseñaVendedor)
            Me.columnventaTAEDatalogic = New Global.System.Data.DataColumn("ventaTAEDatalogic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnventaTAEDatalogic)
            Me.columnusuarioDatalogic = New Global.System.Data.DataColumn("usuarioDatalogic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioDatalogic)
            Me.columncontrasenaDatalogic = New Global.System.Data.DataColumn("contrasenaDatalogic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontrasenaDatalogic)
            Me.columngrupoDatalogic = New Global.System.Data.DataColumn("grupoDatalogic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngrupoDatalogic)
            Me.columncadenaDatalogic = New Global.System.Data.DataColumn("cadenaDatalogic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncadenaDatalogic)
            Me.columntiendaDatalogic = New Global.System.Data.DataColumn("tiendaDatalogic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntiendaDatalogic)
            Me.columnkeyDatalogic = New Global.System.Data.DataColumn("keyDatalogic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnkeyDatalogic)
            Me.columntimeoutDatalogic = New Global.System.Data.DataColumn("timeoutDatalogic", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimeoutDatalogic)
            Me.columnurlDatalogic = New Global.System.Data.DataColumn("urlDatalogic", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnurlDatalogic)
            Me.columninfoTicket = New Global.System.Data.DataColumn("infoTicket", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columninfoTicket)
            Me.columnimprimirIVA = New Global.System.Data.DataColumn("imprimirIVA", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimprimirIVA)
            Me.columnusuarioOperativoRecibirAbonos = New Global.System.Data.DataColumn("usuarioOperativoRecibirAbonos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioOperativoRecibirAbonos)
            Me.columnresumenDiarioTicket = New Global.System.Data.DataColumn("resumenDiarioTicket", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresumenDiarioTicket)
            Me.columnhabilitarNoMasTickets = New Global.System.Data.DataColumn("habilitarNoMasTickets", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnhabilitarNoMasTickets)
            Me.columnCIFNMT = New Global.System.Data.DataColumn("CIFNMT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCIFNMT)
            Me.columnstoreCodeNMT = New Global.System.Data.DataColumn("storeCodeNMT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstoreCodeNMT)
            Me.columnuserNMT = New Global.System.Data.DataColumn("userNMT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnuserNMT)
            Me.columnpasswordNMT = New Global.System.Data.DataColumn("passwordNMT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpasswordNMT)
            Me.columnextrasNMT = New Global.System.Data.DataColumn("extrasNMT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnextrasNMT)
            Me.columnimprimirTicketNMT = New Global.System.Data.DataColumn("imprimirTicketNMT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnimprimirTicketNMT)
            Me.columnstoreSerialNumberNMT = New Global.System.Data.DataColumn("storeSerialNumberNMT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnstoreSerialNumberNMT)
            Me.columnproveedorTimbrado = New Global.System.Data.DataColumn("proveedorTimbrado", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnproveedorTimbrado)
            Me.columnusuarioOperativoResumenDiario = New Global.System.Data.DataColumn("usuarioOperativoResumenDiario", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioOperativoResumenDiario)
            Me.columnpagoServiciosDatalogic = New Global.System.Data.DataColumn("pagoServiciosDatalogic", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpagoServiciosDatalogic)
            Me.columnremesasPrepagoIntegral = New Global.System.Data.DataColumn("remesasPrepagoIntegral", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnremesasPrepagoIntegral)
            Me.columnusuarioPI = New Global.System.Data.DataColumn("usuarioPI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioPI)
            Me.columncontrasenaPI = New Global.System.Data.DataColumn("contrasenaPI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncontrasenaPI)
            Me.columnidPuntoVentaPI = New Global.System.Data.DataColumn("idPuntoVentaPI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnidPuntoVentaPI)
            Me.columnventaTAE3VDigital = New Global.System.Data.DataColumn("ventaTAE3VDigital", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnventaTAE3VDigital)
            Me.columnurl3VDigital = New Global.System.Data.DataColumn("url3VDigital", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnurl3VDigital)
            Me.columnusuario3VDigital = New Global.System.Data.DataColumn("usuario3VDigital", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuario3VDigital)
            Me.columnpassword3VDigital = New Global.System.Data.DataColumn("password3VDigital", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpassword3VDigital)
            Me.columntimeOut3VDigital = New Global.System.Data.DataColumn("timeOut3VDigital", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimeOut3VDigital)
            Me.columnventaTAEServyTAE = New Global.System.Data.DataColumn("ventaTAEServyTAE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnventaTAEServyTAE)
            Me.columnurlServyTAE = New Global.System.Data.DataColumn("urlServyTAE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnurlServyTAE)
            Me.columnusuarioServyTAE = New Global.System.Data.DataColumn("usuarioServyTAE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnusuarioServyTAE)
            Me.columnpasswordServyTAE = New Global.System.Data.DataColumn("passwordServyTAE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpasswordServyTAE)
            Me.columntimeOutServyTAE = New Global.System.Data.DataColumn("timeOutServyTAE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntimeOutServyTAE)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columncodigoSucursal}, true))
            Me.columncodigoSucursal.AllowDBNull = false
            Me.columncodigoSucursal.Unique = true
            Me.columnpermitirMultiplesSesiones.AllowDBNull = false
            Me.columnrestringirMargen.AllowDBNull = false
            Me.columnpermitirDevolucionesCredito.AllowDBNull = false
            Me.columnpresupuestoVenta.AllowDBNull = false
            Me.columnfondoMaximoCaja.AllowDBNull = false
            Me.columnporcentajeUtilidadMinima.AllowDBNull = false
            Me.columnredondeo.AllowDBNull = false
            Me.columnimprimirTicketVenta.AllowDBNull = false
            Me.columnpedidosReposicionVenta.AllowDBNull = false
            Me.columnexistenciaNegativo.AllowDBNull = false
            Me.columnrutaRespaldo.MaxLength = 150
            Me.columnpagoConTarjetaCDP.Caption = "Column1"
            Me.columnURLCDP.MaxLength = 100
            Me.columncompaniaCDP.Caption = "Column1"
            Me.columncompaniaCDP.MaxLength = 20
            Me.columnbranchCDP.Caption = "Column1"
            Me.columnbranchCDP.MaxLength = 20
            Me.columnusuarioCDP.Caption = "Column1"
            Me.columnusuarioCDP.MaxLength = 20
            Me.columncontrasenaCDP.Caption = "Column1"
            Me.columncontrasenaCDP.MaxLength = 20
            Me.columnmerchantCDP.Caption = "Column1"
            Me.columnmerchantCDP.MaxLength = 20
            Me.columnpagoConTarjetaLDI.Caption = "Column1"
            Me.columnventaTAELDI.Caption = "Column1"
            Me.columnservidorLDI.Caption = "Column1"
            Me.columnservidorLDI.MaxLength = 20
            Me.columnpuertoLDI.Caption = "Column1"
            Me.columnpuertoLDI.MaxLength = 20
            Me.columnempresaLDI.MaxLength = 20
            Me.columnventaTAEPagaTodo.Caption = "Column1"
            Me.columncodigoImpresora.Caption = "Column1"
            Me.columnrutaImpresora.Caption = "Column1"
            Me.columnrutaImpresora.MaxLength = 80
            Me.columnutilizarCajonDinero.Caption = "Column1"
            Me.columnnumeroAfiliacionLDI.MaxLength = 20
            Me.columnventaTAEDatalogic.Caption = "Column1"
            Me.columnusuarioDatalogic.Caption = "Column1"
            Me.columnusuarioDatalogic.MaxLength = 50
            Me.columncontrasenaDatalogic.Caption = "Column1"
            Me.columncontrasenaDatalogic.MaxLength = 50
            Me.columngrupoDatalogic.Caption = "Column1"
            Me.columngrupoDatalogic.MaxLength = 4
            Me.columncadenaDatalogic.Caption = "Column1"
            Me.columncadenaDatalogic.MaxLength = 4
            Me.columntiendaDatalogic.Caption = "Column1"
            Me.columntiendaDatalogic.MaxLength = 4
            Me.columnkeyDatalogic.Caption = "Column1"
            Me.columnkeyDatalogic.MaxLength = 20
            Me.columntimeoutDatalogic.Caption = "Column1"
            Me.columnurlDatalogic.MaxLength = 100
            Me.columninfoTicket.MaxLength = 150
            Me.columnextrasNMT.MaxLength = 200
            Me.columnstoreSerialNumberNMT.MaxLength = 100
            Me.columnusuarioPI.Caption = "Column1"
            Me.columncontrasenaPI.Caption = "Column1"
            Me.columnurl3VDigital.Caption = "Column1"
            Me.columnusuario3VDigital.Caption = "Column1"
            Me.columnpassword3VDigital.Caption = "Column1"
            Me.columntimeOut3VDigital.Caption = "Column1"
            Me.columnurlServyTAE.Caption = "Column1"
            Me.columnusuarioServyTAE.Caption = "Column1"
            Me.columnpasswordServyTAE.Caption = "Column1"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewConfiguracionGeneralDTRow() As ConfiguracionGeneralDTRow
            Return CType(Me.NewRow,ConfiguracionGeneralDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ConfiguracionGeneralDTRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConfiguracionGeneralDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ConfiguracionGeneralDTRowChangedEvent) Is Nothing) Then
                RaiseEvent ConfiguracionGeneralDTRowChanged(Me, New ConfiguracionGeneralDTRowChangeEvent(CType(e.Row,ConfiguracionGeneralDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ConfiguracionGeneralDTRowChangingEvent) Is Nothing) Then
                RaiseEvent ConfiguracionGeneralDTRowChanging(Me, New ConfiguracionGeneralDTRowChangeEvent(CType(e.Row,ConfiguracionGeneralDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ConfiguracionGeneralDTRowDeletedEvent) Is Nothing) Then
                RaiseEvent ConfiguracionGeneralDTRowDeleted(Me, New ConfiguracionGeneralDTRowChangeEvent(CType(e.Row,ConfiguracionGeneralDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ConfiguracionGeneralDTRowDeletingEvent) Is Nothing) Then
                RaiseEvent ConfiguracionGeneralDTRowDeleting(Me, New ConfiguracionGeneralDTRowChangeEvent(CType(e.Row,ConfiguracionGeneralDTRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveConfiguracionGeneralDTRow(ByVal row As ConfiguracionGeneralDTRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ConfiguracionGeneralDS = New ConfiguracionGeneralDS()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ConfiguracionGeneralDTDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class impresorasDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnnombreImpresora As Global.System.Data.DataColumn
        
        Private columncodigoImpresora As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "impresorasDT"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property nombreImpresoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnombreImpresora
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property codigoImpresoraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncodigoImpresora
            End Get
        End Property
        
        Public Event impresorasDTRowChanging As impresorasDTRowChangeEventHandler
        
        Public Event impresorasDTRowChanged As impresorasDTRowChangeEventHandler
        
        Public Event impresorasDTRowDeleting As impresorasDTRowChangeEventHandler
        
        Public Event impresorasDTRowDeleted As impresorasDTRowChangeEventHandler
        
    End Class
    
End Class
