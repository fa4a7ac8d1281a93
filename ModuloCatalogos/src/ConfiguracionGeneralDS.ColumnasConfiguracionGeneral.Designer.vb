Option Strict Off
Option Explicit On

Partial Public Class ConfiguracionGeneralDS
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracionGeneralDTDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property logoEmpresaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnlogoEmpresa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pedirLoteCaducidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpedirLoteCaducidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property mesesCaducidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmesesCaducidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property proveedorPedidosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproveedorPedidos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property porcentajeVentajaProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnporcentajeVentajaProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuarioRecetaSALUTISColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioRecetaSALUTIS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property contraseñaRecetaSALUTISColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontraseñaRecetaSALUTIS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property regimenFiscalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnregimenFiscal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property contraseñaVendedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontraseñaVendedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ventaTAEDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnventaTAEDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuarioDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property contrasenaDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontrasenaDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property grupoDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columngrupoDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property cadenaDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncadenaDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property tiendaDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntiendaDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property keyDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnkeyDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timeoutDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimeoutDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property urlDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnurlDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property infoTicketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columninfoTicket
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imprimirIVAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimprimirIVA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuarioOperativoRecibirAbonosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioOperativoRecibirAbonos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property resumenDiarioTicketColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresumenDiarioTicket
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property habilitarNoMasTicketsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnhabilitarNoMasTickets
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CIFNMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCIFNMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property storeCodeNMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstoreCodeNMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property userNMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnuserNMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property passwordNMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpasswordNMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property extrasNMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnextrasNMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property imprimirTicketNMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnimprimirTicketNMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property storeSerialNumberNMTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnstoreSerialNumberNMT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property proveedorTimbradoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnproveedorTimbrado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuarioOperativoResumenDiarioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioOperativoResumenDiario
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property pagoServiciosDatalogicColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpagoServiciosDatalogic
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property remesasPrepagoIntegralColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnremesasPrepagoIntegral
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuarioPIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioPI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property contrasenaPIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncontrasenaPI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property idPuntoVentaPIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnidPuntoVentaPI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ventaTAE3VDigitalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnventaTAE3VDigital
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property url3VDigitalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnurl3VDigital
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuario3VDigitalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuario3VDigital
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property password3VDigitalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpassword3VDigital
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timeOut3VDigitalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimeOut3VDigital
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ventaTAEServyTAEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnventaTAEServyTAE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property urlServyTAEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnurlServyTAE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property usuarioServyTAEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnusuarioServyTAE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property passwordServyTAEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpasswordServyTAE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property timeOutServyTAEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntimeOutServyTAE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ConfiguracionGeneralDTRow
            Get
                Return CType(Me.Rows(index),ConfiguracionGeneralDTRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddConfiguracionGeneralDTRow(ByVal row As ConfiguracionGeneralDTRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddConfiguracionGeneralDTRow( _
                    ByVal codigoSucursal As Short,  _
                    ByVal nivel As Short,  _
                    ByVal permitirMultiplesSesiones As Boolean,  _
                    ByVal imprimirLogoEnFactura As Boolean,  _
                    ByVal restringirMargen As Boolean,  _
                    ByVal permitirDevolucionesCredito As Boolean,  _
                    ByVal presupuestoVenta As Double,  _
                    ByVal fondoMaximoCaja As Double,  _
                    ByVal porcentajeUtilidadMinima As Double,  _
                    ByVal redondeo As Double,  _
                    ByVal imprimirTicketVenta As Boolean,  _
                    ByVal pedidosReposicionVenta As Boolean,  _
                    ByVal existenciaNegativo As Boolean,  _
                    ByVal TasaIVA As Integer,  _
                    ByVal rutaRespaldo As String,  _
                    ByVal pagoConTarjetaCDP As Boolean,  _
                    ByVal URLCDP As String,  _
                    ByVal companiaCDP As String,  _
                    ByVal branchCDP As String,  _
                    ByVal usuarioCDP As String,  _
                    ByVal contrasenaCDP As String,  _
                    ByVal merchantCDP As String,  _
                    ByVal pagoConTarjetaLDI As Boolean,  _
                    ByVal ventaTAELDI As Boolean,  _
                    ByVal servidorLDI As String,  _
                    ByVal puertoLDI As String,  _
                    ByVal empresaLDI As String,  _
                    ByVal ventaTAEPagaTodo As Boolean,  _
                    ByVal pagoEmpresasPagaTodo As Boolean,  _
                    ByVal respaldarAutomaticamente As Boolean,  _
                    ByVal codigoImpresora As Integer,  _
                    ByVal rutaImpresora As String,  _
                    ByVal utilizarCajonDinero As Boolean,  _
                    ByVal diasVenta As Integer,  _
                    ByVal pagoEmpresasLDI As Boolean,  _
                    ByVal numeroAfiliacionLDI As String,  _
                    ByVal imprimirTicketEnPinPadLDI As Boolean,  _
                    ByVal hrsVigenciaCotizaciones As Integer,  _
                    ByVal apartarInventarioCotizaciones As Boolean,  _
                    ByVal columnasTicket As Short,  _
                    ByVal logoEmpresa() As Byte,  _
                    ByVal pedirLoteCaducidad As Boolean,  _
                    ByVal mesesCaducidad As Short,  _
                    ByVal proveedorPedidos As Integer,  _
                    ByVal porcentajeVentajaProveedor As Double,  _
                    ByVal usuarioRecetaSALUTIS As String,  _
                    ByVal contraseñaRecetaSALUTIS As String,  _
                    ByVal regimenFiscal As String,  _
                    ByVal contraseñaVendedor As Boolean,  _
                    ByVal ventaTAEDatalogic As Boolean,  _
                    ByVal usuarioDatalogic As String,  _
                    ByVal contrasenaDatalogic As String,  _
                    ByVal grupoDatalogic As String,  _
                    ByVal cadenaDatalogic As String,  _
                    ByVal tiendaDatalogic As String,  _
                    ByVal keyDatalogic As String,  _
                    ByVal timeoutDatalogic As Integer,  _
                    ByVal urlDatalogic As String,  _
                    ByVal infoTicket As String,  _
                    ByVal imprimirIVA As Boolean,  _
                    ByVal usuarioOperativoRecibirAbonos As Boolean,  _
                    ByVal resumenDiarioTicket As Boolean,  _
                    ByVal habilitarNoMasTickets As Boolean,  _
                    ByVal CIFNMT As String,  _
                    ByVal storeCodeNMT As String,  _
                    ByVal userNMT As String,  _
                    ByVal passwordNMT As String,  _
                    ByVal extrasNMT As String,  _
                    ByVal imprimirTicketNMT As Boolean,  _
                    ByVal storeSerialNumberNMT As String,  _
                    ByVal proveedorTimbrado As Integer,  _
                    ByVal usuarioOperativoResumenDiario As Boolean,  _
                    ByVal pagoServiciosDatalogic As Boolean,  _
                    ByVal remesasPrepagoIntegral As Boolean,  _
                    ByVal usuarioPI As String,  _
                    ByVal contrasenaPI As String,  _
                    ByVal idPuntoVentaPI As String,  _
                    ByVal ventaTAE3VDigital As Boolean,  _
                    ByVal url3VDigital As String,  _
                    ByVal usuario3VDigital As String,  _
                    ByVal password3VDigital As String,  _
                    ByVal timeOut3VDigital As Integer,  _
                    ByVal ventaTAEServyTAE As Boolean,  _
                    ByVal urlServyTAE As String,  _
                    ByVal usuarioServyTAE As String,  _
                    ByVal passwordServyTAE As String,  _
                    ByVal timeOutServyTAE As Integer) As ConfiguracionGeneralDTRow
            Dim rowConfiguracionGeneralDTRow As ConfiguracionGeneralDTRow = CType(Me.NewRow,ConfiguracionGeneralDTRow)
            Dim columnValuesArray() As Object = New Object() {codigoSucursal, nivel, permitirMultiplesSesiones, imprimirLogoEnFactura, restringirMargen, permitirDevolucionesCredito, presupuestoVenta, fondoMaximoCaja, porcentajeUtilidadMinima, redondeo, imprimirTicketVenta, pedidosReposicionVenta, existenciaNegativo, TasaIVA, rutaRespaldo, pagoConTarjetaCDP, URLCDP, companiaCDP, branchCDP, usuarioCDP, contrasenaCDP, merchantCDP, pagoConTarjetaLDI, ventaTAELDI, servidorLDI, puertoLDI, empresaLDI, ventaTAEPagaTodo, pagoEmpresasPagaTodo, respaldarAutomaticamente, codigoImpresora, rutaImpresora, utilizarCajonDinero, diasVenta, pagoEmpresasLDI, numeroAfiliacionLDI, imprimirTicketEnPinPadLDI, hrsVigenciaCotizaciones, apartarInventarioCotizaciones, columnasTicket, logoEmpresa, pedirLoteCaducidad, mesesCaducidad, proveedorPedidos, porcentajeVentajaProveedor, usuarioRecetaSALUTIS, contraseñaRecetaSALUTIS, regimenFiscal, contraseñaVendedor, ventaTAEDatalogic, usuarioDatalogic, contrasenaDatalogic, grupoDatalogic, cadenaDatalogic, tiendaDatalogic, keyDatalogic, timeoutDatalogic, urlDatalogic, infoTicket, imprimirIVA, usuarioOperativoRecibirAbonos, resumenDiarioTicket, habilitarNoMasTickets, CIFNMT, storeCodeNMT, userNMT, passwordNMT, extrasNMT, imprimirTicketNMT, storeSerialNumberNMT, proveedorTimbrado, usuarioOperativoResumenDiario, pagoServiciosDatalogic, remesasPrepagoIntegral, usuarioPI, contrasenaPI, idPuntoVentaPI, ventaTAE3VDigital, url3VDigital, usuario3VDigital, password3VDigital, timeOut3VDigital, ventaTAEServyTAE, urlServyTAE, usuarioServyTAE, passwordServyTAE, timeOutServyTAE}
            rowConfiguracionGeneralDTRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowConfiguracionGeneralDTRow)
            Return rowConfiguracionGeneralDTRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindBycodigoSucursal(ByVal codigoSucursal As Short) As ConfiguracionGeneralDTRow
            Return CType(Me.Rows.Find(New Object() {codigoSucursal}),ConfiguracionGeneralDTRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ConfiguracionGeneralDTDataTable = CType(MyBase.Clone,ConfiguracionGeneralDTDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ConfiguracionGeneralDTDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columncodigoSucursal = MyBase.Columns("codigoSucursal")
            Me.columnnivel = MyBase.Columns("nivel")
            Me.columnpermitirMultiplesSesiones = MyBase.Columns("permitirMultiplesSesiones")
            Me.columnimprimirLogoEnFactura = MyBase.Columns("imprimirLogoEnFactura")
            Me.columnrestringirMargen = MyBase.Columns("restringirMargen")
            Me.columnpermitirDevolucionesCredito = MyBase.Columns("permitirDevolucionesCredito")
            Me.columnpresupuestoVenta = MyBase.Columns("presupuestoVenta")
            Me.columnfondoMaximoCaja = MyBase.Columns("fondoMaximoCaja")
            Me.columnporcentajeUtilidadMinima = MyBase.Columns("porcentajeUtilidadMinima")
            Me.columnredondeo = MyBase.Columns("redondeo")
            Me.columnimprimirTicketVenta = MyBase.Columns("imprimirTicketVenta")
            Me.columnpedidosReposicionVenta = MyBase.Columns("pedidosReposicionVenta")
            Me.columnexistenciaNegativo = MyBase.Columns("existenciaNegativo")
            Me.columnTasaIVA = MyBase.Columns("TasaIVA")
            Me.columnrutaRespaldo = MyBase.Columns("rutaRespaldo")
            Me.columnpagoConTarjetaCDP = MyBase.Columns("pagoConTarjetaCDP")
            Me.columnURLCDP = MyBase.Columns("URLCDP")
            Me.columncompaniaCDP = MyBase.Columns("companiaCDP")
            Me.columnbranchCDP = MyBase.Columns("branchCDP")
            Me.columnusuarioCDP = MyBase.Columns("usuarioCDP")
            Me.columncontrasenaCDP = MyBase.Columns("contrasenaCDP")
            Me.columnmerchantCDP = MyBase.Columns("merchantCDP")
            Me.columnpagoConTarjetaLDI = MyBase.Columns("pagoConTarjetaLDI")
            Me.columnventaTAELDI = MyBase.Columns("ventaTAELDI")
            Me.columnservidorLDI = MyBase.Columns("servidorLDI")
            Me.columnpuertoLDI = MyBase.Columns("puertoLDI")
            Me.columnempresaLDI = MyBase.Columns("empresaLDI")
            Me.columnventaTAEPagaTodo = MyBase.Columns("ventaTAEPagaTodo")
            Me.columnpagoEmpresasPagaTodo = MyBase.Columns("pagoEmpresasPagaTodo")
            Me.columnrespaldarAutomaticamente = MyBase.Columns("respaldarAutomaticamente")
            Me.columncodigoImpresora = MyBase.Columns("codigoImpresora")
            Me.columnrutaImpresora = MyBase.Columns("rutaImpresora")
            Me.columnutilizarCajonDinero = MyBase.Columns("utilizarCajonDinero")
            Me.columndiasVenta = MyBase.Columns("diasVenta")
            Me.columnpagoEmpresasLDI = MyBase.Columns("pagoEmpresasLDI")
            Me.columnnumeroAfiliacionLDI = MyBase.Columns("numeroAfiliacionLDI")
            Me.columnimprimirTicketEnPinPadLDI = MyBase.Columns("imprimirTicketEnPinPadLDI")
            Me.columnhrsVigenciaCotizaciones = MyBase.Columns("hrsVigenciaCotizaciones")
            Me.columnapartarInventarioCotizaciones = MyBase.Columns("apartarInventarioCotizaciones")
            Me.columncolumnasTicket = MyBase.Columns("columnasTicket")
            Me.columnlogoEmpresa = MyBase.Columns("logoEmpresa")
            Me.columnpedirLoteCaducidad = MyBase.Columns("pedirLoteCaducidad")
            Me.columnmesesCaducidad = MyBase.Columns("mesesCaducidad")
            Me.columnproveedorPedidos = MyBase.Columns("proveedorPedidos")
            Me.columnporcentajeVentajaProveedor = MyBase.Columns("porcentajeVentajaProveedor")
            Me.columnusuarioRecetaSALUTIS = MyBase.Columns("usuarioRecetaSALUTIS")
            Me.columncontraseñaRecetaSALUTIS = MyBase.Columns("contraseñaRecetaSALUTIS")
            Me.columnregimenFiscal = MyBase.Columns("regimenFiscal")
            Me.columncontraseñaVendedor = MyBase.Columns("contraseñaVendedor")
            Me.columnventaTAEDatalogic = MyBase.Columns("ventaTAEDatalogic")
            Me.columnusuarioDatalogic = MyBase.Columns("usuarioDatalogic")
            Me.columncontrasenaDatalogic = MyBase.Columns("contrasenaDatalogic")
            Me.columngrupoDatalogic = MyBase.Columns("grupoDatalogic")
            Me.columncadenaDatalogic = MyBase.Columns("cadenaDatalogic")
            Me.columntiendaDatalogic = MyBase.Columns("tiendaDatalogic")
            Me.columnkeyDatalogic = MyBase.Columns("keyDatalogic")
            Me.columntimeoutDatalogic = MyBase.Columns("timeoutDatalogic")
            Me.columnurlDatalogic = MyBase.Columns("urlDatalogic")
            Me.columninfoTicket = MyBase.Columns("infoTicket")
            Me.columnimprimirIVA = MyBase.Columns("imprimirIVA")
            Me.columnusuarioOperativoRecibirAbonos = MyBase.Columns("usuarioOperativoRecibirAbonos")
            Me.columnresumenDiarioTicket = MyBase.Columns("resumenDiarioTicket")
            Me.columnhabilitarNoMasTickets = MyBase.Columns("habilitarNoMasTickets")
            Me.columnCIFNMT = MyBase.Columns("CIFNMT")
            Me.columnstoreCodeNMT = MyBase.Columns("storeCodeNMT")
            Me.columnuserNMT = MyBase.Columns("userNMT")
            Me.columnpasswordNMT = MyBase.Columns("passwordNMT")
            Me.columnextrasNMT = MyBase.Columns("extrasNMT")
            Me.columnimprimirTicketNMT = MyBase.Columns("imprimirTicketNMT")
            Me.columnstoreSerialNumberNMT = MyBase.Columns("storeSerialNumberNMT")
            Me.columnproveedorTimbrado = MyBase.Columns("proveedorTimbrado")
            Me.columnusuarioOperativoResumenDiario = MyBase.Columns("usuarioOperativoResumenDiario")
            Me.columnpagoServiciosDatalogic = MyBase.Columns("pagoServiciosDatalogic")
            Me.columnremesasPrepagoIntegral = MyBase.Columns("remesasPrepagoIntegral")
            Me.columnusuarioPI = MyBase.Columns("usuarioPI")
            Me.columncontrasenaPI = MyBase.Columns("contrasenaPI")
            Me.columnidPuntoVentaPI = MyBase.Columns("idPuntoVentaPI")
            Me.columnventaTAE3VDigital = MyBase.Columns("ventaTAE3VDigital")
            Me.columnurl3VDigital = MyBase.Columns("url3VDigital")
            Me.columnusuario3VDigital = MyBase.Columns("usuario3VDigital")
            Me.columnpassword3VDigital = MyBase.Columns("password3VDigital")
            Me.columntimeOut3VDigital = MyBase.Columns("timeOut3VDigital")
            Me.columnventaTAEServyTAE = MyBase.Columns("ventaTAEServyTAE")
            Me.columnurlServyTAE = MyBase.Columns("urlServyTAE")
            Me.columnusuarioServyTAE = MyBase.Columns("usuarioServyTAE")
            Me.columnpasswordServyTAE = MyBase.Columns("passwordServyTAE")
            Me.columntimeOutServyTAE = MyBase.Columns("timeOutServyTAE")
        End Sub
        
    End Class
    
End Class
