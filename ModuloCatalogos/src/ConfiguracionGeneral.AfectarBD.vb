' Saves the in-memory configuration tables to SQL Server through stored procedures. InsertarBD
' walks three tables in a fixed order: general configuration, electronic invoicing, then benefit
' programs. It hands each row to a writer for that table. The sales-rhythm figures are saved
' separately, through the public GuardarRitmoDeVentas. Every writer shares the single command on
' lcnConexion, resetting its type, text and parameters before each ExecSPNonQuery, so calls must
' run one after another. Failures at every level are rethrown as a new Exception with a Spanish
' message and the original kept as InnerException.
Imports System.Data.SqlClient
Imports System.Data
Imports ModuloCatalogos.ProgramasBeneficiosDS
Imports ProyectoBase

Partial Public Class ConfiguracionGeneral
    Inherits ClaseBase

    ''' <summary>
    ''' Runs the three save loops in order. The first row that fails stops all later rows and loops,
    ''' and this method does not undo statements already executed for earlier rows.
    ''' </summary>
    Private Sub InsertarBD(ByVal accion As ClaseBase.uTipoActualizacion)
        Dim lintcodigoSucursal As Integer
        Dim lrowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
        Dim lrowConfiguracionFacturaElectronica As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow
        Dim lrowProgramasBeneficios As ProgramasBeneficiosDS.programasBeneficiosDTRow

        Try
            'Configuración General
            For Each lrowConfiguracionGeneral In ldtConfiguracionGeneral.Rows
                With lrowConfiguracionGeneral
                    ' Deleted rows are skipped entirely, so removing a branch's configuration row
                    ' sends nothing to the database from this loop.
                    If .RowState = DataRowState.Deleted Then Continue For
                    ' Added and Modified rows take the current key. Any other state, such as
                    ' Unchanged, reads the Original version, which for an unchanged row equals the
                    ' current value. The Integer is narrowed to Int16 at the AfectarBD call, so a
                    ' key above 32767 raises an overflow there.
                    If .RowState = DataRowState.Added OrElse .RowState = DataRowState.Modified Then
                        lintcodigoSucursal = .codigoSucursal
                    Else
                        lintcodigoSucursal = lrowConfiguracionGeneral(ldtConfiguracionGeneral.codigoSucursalColumn, DataRowVersion.Original)
                    End If
                    Dim lbteLogoEmpresa() As Byte
                    Dim lbtB(0) As Byte
                    ' lbtB(0) declares a one-element array, not an empty one. A null logo
                    ' therefore becomes the single byte 0, and the procedure receives a one-byte
                    ' image instead of NULL.
                    If .IslogoEmpresaNull Then
                        lbteLogoEmpresa = lbtB
                    Else
                        lbteLogoEmpresa = .logoEmpresa
                    End If
                    ' Arguments are positional and must follow AfectarBD's signature exactly. Many
                    ' neighbours share a type, for example the String run usuarioCDP,
                    ' contrasenaCDP, merchantCDP, so a swap still compiles and writes values to
                    ' the wrong columns.
                    AfectarBD(lintcodigoSucursal, .nivel, .permitirMultiplesSesiones, .imprimirLogoEnFactura, .restringirMargen, .permitirDevolucionesCredito, .presupuestoVenta, .fondoMaximoCaja, .porcentajeUtilidadMinima, .redondeo, .imprimirTicketVenta, .pedidosReposicionVenta, .existenciaNegativo, .TasaIVA, .rutaRespaldo, .pagoConTarjetaCDP, .URLCDP, .companiaCDP, .branchCDP, .usuarioCDP, .contrasenaCDP, .merchantCDP, .pagoConTarjetaLDI, .ventaTAELDI, .servidorLDI, .empresaLDI, .puertoLDI, .ventaTAEPagaTodo, .pagoEmpresasPagaTodo, .respaldarAutomaticamente, .codigoImpresora, .rutaImpresora, .utilizarCajonDinero, .diasVenta, .pagoEmpresasLDI, .numeroAfiliacionLDI, .imprimirTicketEnPinPadLDI, .hrsVigenciaCotizaciones, .apartarInventarioCotizaciones, .columnasTicket, lbteLogoEmpresa, .pedirLoteCaducidad, .mesesCaducidad, .proveedorPedidos, .porcentajeVentajaProveedor, .usuarioRecetaSALUTIS, .contraseñaRecetaSALUTIS, .regimenFiscal, .contraseñaVendedor, .ventaTAEDatalogic, .usuarioDatalogic, .contrasenaDatalogic, .grupoDatalogic, .cadenaDatalogic, .tiendaDatalogic, .keyDatalogic, .timeoutDatalogic, .urlDatalogic, .infoTicket, .imprimirIVA, .usuarioOperativoRecibirAbonos, .resumenDiarioTicket, .habilitarNoMasTickets, .CIFNMT, .storeCodeNMT, .userNMT, .passwordNMT, .extrasNMT, .imprimirTicketNMT, .storeSerialNumberNMT, .proveedorTimbrado, .usuarioOperativoResumenDiario, .pagoServiciosDatalogic, .remesasPrepagoIntegral, .usuarioPI, .contrasenaPI, .idPuntoVentaPI, .ventaTAE3VDigital, .url3VDigital, .usuario3VDigital, .password3VDigital, .timeOut3VDigital, .ventaTAEServyTAE, .urlServyTAE, .usuarioServyTAE, .passwordServyTAE, .timeOutServyTAE)
                End With
            Next

            'Configuración FE
            For Each lrowConfiguracionFacturaElectronica In ldtConfiguracionFacturaElectronica
                ' Unlike the loop above, this loop makes no RowState test. Each row it reaches is
                ' sent to the procedure named with the upI prefix.
                With lrowConfiguracionFacturaElectronica
                    Dim lbteImagenCBB() As Byte
                    Dim lbtB(0) As Byte
                    ' Same placeholder rule as the logo: a null imagenCBB is sent as a one-byte
                    ' array holding 0.
                    If .IsimagenCBBNull Then
                        lbteImagenCBB = lbtB
                    Else
                        lbteImagenCBB = .imagenCBB
                    End If
                    ' The base-class afectarBD receives a table name, the procedure name, an empty
                    ' string and 0, then alternating column-name and value entries. These names
                    ' carry no @ prefix, unlike the parameters built directly in this file. Each
                    ' name must sit right before its value, so a new column needs both entries
                    ' added together.
                    MyBase.afectarBD("cnfConfiguracionFacturaElectronicaCnf", "upIConfiguracionFacturaElectronica", "", 0, "rutaCertificado", .rutaCertificado, "contraseñaCertificado", .contraseñaCertificado, "rutaLlave", .rutaLlave, "numeroAprobacion", .numeroAprobacion, "añoAprobacion", .añoAprobacion, "folioInicial", .folioInicial, "folioFinal", .folioFinal, "consecutivo", .consecutivo, "serie", .serie, "rutaArchivosXMLyPDF", .rutaArchivosXMLyPDF, "impresionEnTicket", .impresionEnTicket, "tipoFacturacion", .tipoFacturacion, "webServiceProveedor", .webServiceProveedor, "rutaCertificadoProveedor", .rutaCertificadoProveedor, "numeroAprobacionCBB", .numeroAprobacionCBB, "fechaAprobacionCBB", .fechaAprobacionCBB, "imagenCBB", lbteImagenCBB, "tipoPersona", .tipoPersona, "facturaGlobal", .facturaGlobal, "webServiceCancelacionProveedor", .webServiceCancelacionProveedor, "urlTimbradoPAX", .urlTimbradoPAX, "usuarioTimbradoPAX", .usuarioTimbradoPAX, "contrasenaTimbradoPAX", .contrasenaTimbradoPAX, "urlCancelacionPAX", .urlCancelacionPAX, "usuarioCancelacionPAX", .usuarioCancelacionPAX, "contrasenaCancelacionPAX", .contrasenaCancelacionPAX)
                End With
            Next

            'Programas de Beneficios
            For Each lrowProgramasBeneficios In ldtProgramasBeneficios
                With lrowProgramasBeneficios
                    ' This loop also skips the RowState check. The literal 1 is forwarded as
                    ' @opcion for every row it sends.
                    AfectarBDProgramasBeneficios(.codigoProgramaBeneficios, .estatus, .usuario, .password, .codigoCadena, .codigoSucursal, .webService, 1)
                End With
            Next

        Catch ex As Exception
            ' The writers below already wrap their own errors. A failure inside AfectarBD
            ' therefore reaches the caller two levels deep: this message, then the writer's
            ' message, then the real cause.
            Throw New Exception("Error al tratar de guardar la información en la configuración", ex)
        End Try
    End Sub

    Private Sub AfectarBD(ByVal codigoSucursal As Int16, ByVal nivel As Int16, ByVal permitirMultiplesSesiones As Boolean, ByVal imprimirLogoEnFactura As Boolean, ByVal restringirMargen As Boolean, ByVal permitirDevolucionesCredito As Boolean, ByVal presupuestoVenta As Double, ByVal fondoMaximoCaja As Double, ByVal porcentajeUtilidadMinima As Double, ByVal redondeo As Double, ByVal imprimirTicketVenta As Boolean, ByVal pedidosReposicionVenta As Boolean, ByVal existenciaNegativo As Boolean, ByVal TasaIVA As Integer, ByVal rutaRespaldo As String, ByVal pagoConTarjetaCDP As Boolean, ByVal URLCDP As String, ByVal companiaCDP As String, ByVal branchCDP As String, ByVal usuarioCDP As String, ByVal contrasena As String, ByVal merchantCDP As String, ByVal pagoConTarjetaLDI As Boolean, ByVal ventaTAELDI As Boolean, ByVal servidorLDI As String, ByVal empresaLDI As String, ByVal puertoLDI As String, ByVal ventaTAEPagatodo As Boolean, ByVal pagoEmpresasPagatodo As Boolean, ByVal respaldarAutomaticamente As Boolean, ByVal codigoImpresora As Integer, ByVal rutaImpresora As String, ByVal utilizarCajonDinero As Boolean, ByVal diasVenta As Integer, ByVal pagoEmpresasLDI As Boolean, ByVal numeroAfiliacionLDI As String, ByVal imprimirTicketEnPinPadLDI As Boolean, ByVal hrsVigenciaCotizaciones As Integer, ByVal apartarInventarioCotizaciones As Boolean, ByVal columnasTicket As Int16, ByVal logoEmpresa() As Byte, ByVal pedirLoteCaducidad As Boolean, ByVal mesesCaducidad As Integer, ByVal proveedorPedidos As Integer, ByVal porcentajeVentajaProveedor As Double, ByVal usuarioRecetaSALUTIS As String, ByVal contraseñaRecetaSALUTIS As String, ByVal regimenFiscal As String, ByVal contraseñaVendedor As Boolean, ByVal ventaTAEDatalogic As Boolean, ByVal usuarioDatalogic As String, ByVal contraseñaDatalogic As String, ByVal grupoDatalogic As String, ByVal cadenaDatalogic As String, ByVal tiendaDatalogic As String, ByVal keyDatalogic As String, ByVal timeoutDatalogic As Integer, ByVal urlDatalogic As String, ByVal infoTicket As String, ByVal imprimirIVA As Boolean, ByVal usuarioOperativoRecibirAbono As Boolean, ByVal resumenDiarioTicket As Boolean, ByVal habilitarNoMasTicket As Boolean, ByVal CIFNMT As String, ByVal storeCodeNMT As String, ByVal userNMT As String, ByVal passwordNMT As String, ByVal extrasNMT As String, ByVal imprimirTicketNMT As Boolean, ByVal storeSerialNumberNMT As String, ByVal proveedorTimbrado As Integer, ByVal usuarioOperativoResumenDiario As Boolean, ByVal pagoServiciosDatalogic As Boolean, ByVal remesasPrepagoIntegral As Boolean, ByVal usuarioPI As String, ByVal contrasenaPI As String, ByVal idPuntoVentaPI As String, ByVal ventaTAE3VDigital As Boolean, ByVal url3VDigital As String, ByVal usuario3VDigital As String, ByVal password3VDigital As String, ByVal timeOut3VDigital As String, ByVal ventaTAEServyTae As Boolean, ByVal urlServyTAE As String, ByVal usuarioServyTAE As String, ByVal passwordServyTAE As String, ByVal timeOutServyTAE As String)
        Dim lrowConfiguracionGeneral As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow

        Try
            ' The procedure is chosen from the RowState of the row that supplied these
            ' arguments. Added inserts and any other state updates.
            lrowConfiguracionGeneral = ldtConfiguracionGeneral.FindBycodigoSucursal(codigoSucursal)
            With lcnConexion
                With .Command
                    ' The command object is shared with the other writers, so this call sets the
                    ' type, text and parameters again rather than relying on what the previous
                    ' call left.
                    .CommandType = CommandType.StoredProcedure
                    Select Case lrowConfiguracionGeneral.RowState
                        Case DataRowState.Added
                            .CommandText = "dbo.upIConfiguracionGeneral"
                        Case Else
                            .CommandText = "dbo.upMConfiguracionGeneral"
                    End Select

                    With .Parameters
                        ' Clear drops the previous call's parameters. Without it, the new ones
                        ' would be added to the old set.
                        .Clear()
                        ' Parameters bind by name, so the Add order does not matter. For example,
                        ' @puertoLDI is added before @empresaLDI, although the signature lists
                        ' them the other way round.
                        .Add("@codigoSucursal", SqlDbType.SmallInt).Value = codigoSucursal
                        .Add("@nivel", SqlDbType.SmallInt).Value = nivel
                        .Add("@permitirMultiplesSesiones", SqlDbType.Bit).Value = permitirMultiplesSesiones
                        .Add("@imprimirLogoEnFactura", SqlDbType.Bit).Value = imprimirLogoEnFactura
                        .Add("@restringirMargen", SqlDbType.Bit).Value = restringirMargen
                        .Add("@permitirDevolucionesCredito", SqlDbType.Bit).Value = permitirDevolucionesCredito
                        .Add("@presupuestoVenta", SqlDbType.Money).Value = presupuestoVenta
                        .Add("@fondoMaximoCaja", SqlDbType.Money).Value = fondoMaximoCaja
                        ' The Double values are sent as SmallMoney, which holds roughly
                        ' -214,748.3648 to 214,748.3647 with four decimals. A rounding step such
                        ' as 0.05 fits, but a larger value is rejected.
                        .Add("@porcentajeUtilidadMinima", SqlDbType.SmallMoney).Value = porcentajeUtilidadMinima
                        .Add("@redondeo", SqlDbType.SmallMoney).Value = redondeo
                        .Add("@imprimirTicketVenta", SqlDbType.Bit).Value = imprimirTicketVenta
                        .Add("@pedidosReposicionVenta", SqlDbType.Bit).Value = pedidosReposicionVenta
                        .Add("@existenciaNegativo", SqlDbType.Bit).Value = existenciaNegativo
                        .Add("@TasaIVA", SqlDbType.SmallInt).Value = TasaIVA
                        ' For VarChar parameters the given size caps what is sent. A 160-character
                        ' rutaRespaldo would reach the procedure cut to 150.
                        .Add("@rutaRespaldo", SqlDbType.VarChar, 150).Value = rutaRespaldo
                        .Add("@pagoConTarjetaCDP", SqlDbType.Bit).Value = pagoConTarjetaCDP
                        .Add("@URLCDP", SqlDbType.VarChar, 100).Value = URLCDP
                        .Add("@companiaCDP", SqlDbType.VarChar, 20).Value = companiaCDP
                        .Add("@branchCDP", SqlDbType.VarChar, 20).Value = branchCDP
                        .Add("@usuarioCDP", SqlDbType.VarChar, 20).Value = usuarioCDP
                        .Add("@contrasenaCDP", SqlDbType.VarChar, 20).Value = contrasena
                        .Add("@merchantCDP", SqlDbType.VarChar, 20).Value = merchantCDP
                        .Add("@pagoConTarjetaLDI", SqlDbType.Bit).Value = pagoConTarjetaLDI
                        .Add("@ventaTAELDI", SqlDbType.Bit).Value = ventaTAELDI
                        .Add("@servidorLDI", SqlDbType.VarChar, 20).Value = servidorLDI
                        .Add("@puertoLDI", SqlDbType.VarChar, 20).Value = puertoLDI
                        .Add("@empresaLDI", SqlDbType.VarChar, 20).Value = empresaLDI
                        .Add("@ventaTAEPagaTodo", SqlDbType.Bit).Value = ventaTAEPagatodo
                        .Add("@pagoEmpresasPagaTodo", SqlDbType.Bit).Value = pagoEmpresasPagatodo
                        .Add("@respaldarAutomaticamente", SqlDbType.Bit).Value = respaldarAutomaticamente
                        .Add("@codigoImpresora", SqlDbType.Int).Value = codigoImpresora
                        ' @rutaImpresora is always sent as an empty string. The rutaImpresora
                        ' argument goes to GuardarRutaImpresora after the procedure runs.
                        .Add("@rutaImpresora", SqlDbType.VarChar, 80).Value = ""
                        .Add("@utilizarCajonDinero", SqlDbType.Bit).Value = utilizarCajonDinero
                        .Add("@diasVenta", SqlDbType.Int).Value = diasVenta
                        .Add("@pagoEmpresasLDI", SqlDbType.Bit).Value = pagoEmpresasLDI
                        .Add("@numeroAfiliacionLDI", SqlDbType.VarChar, 20).Value = numeroAfiliacionLDI
                        .Add("@imprimirTicketEnPinPadLDI", SqlDbType.Bit).Value = imprimirTicketEnPinPadLDI
                        .Add("@hrsVigenciaCotizaciones", SqlDbType.Int).Value = hrsVigenciaCotizaciones
                        .Add("@apartarInventarioCotizaciones", SqlDbType.Bit).Value = apartarInventarioCotizaciones
                        .Add("@columnasTicket", SqlDbType.SmallInt).Value = columnasTicket
                        ' On the InsertarBD path this is either the stored logo or the one-byte
                        ' placeholder, never Nothing.
                        .Add("@logoEmpresa", SqlDbType.Image).Value = logoEmpresa
                        .Add("@pedirLoteCaducidad", SqlDbType.Bit).Value = pedirLoteCaducidad
                        .Add("@mesesCaducidad", SqlDbType.SmallInt).Value = mesesCaducidad
                        .Add("@proveedorPedidos", SqlDbType.Int).Value = proveedorPedidos
                        .Add("@porcentajeVentajaProveedor", SqlDbType.Decimal).Value = porcentajeVentajaProveedor
                        .Add("@usuarioRecetaSALUTIS", SqlDbType.VarChar, 20).Value = usuarioRecetaSALUTIS
                        .Add("@contraseñaRecetaSALUTIS", SqlDbType.VarChar, 20).Value = contraseñaRecetaSALUTIS
                        .Add("@regimenFiscal", SqlDbType.VarChar, 500).Value = regimenFiscal
                        .Add("@contraseñaVendedor", SqlDbType.Bit).Value = contraseñaVendedor
                        .Add("@ventaTAEDatalogic", SqlDbType.Bit).Value = ventaTAEDatalogic
                        .Add("@usuarioDatalogic", SqlDbType.VarChar, 50).Value = usuarioDatalogic
                        .Add("@contrasenaDatalogic", SqlDbType.VarChar, 50).Value = contraseñaDatalogic
                        .Add("@grupoDatalogic", SqlDbType.VarChar, 4).Value = grupoDatalogic
                        .Add("@cadenaDatalogic", SqlDbType.VarChar, 4).Value = cadenaDatalogic
                        .Add("@tiendaDatalogic", SqlDbType.VarChar, 4).Value = tiendaDatalogic
                        .Add("@keyDatalogic", SqlDbType.VarChar, 20).Value = keyDatalogic
                        .Add("@timeoutDatalogic", SqlDbType.Int).Value = timeoutDatalogic
                        .Add("@urlDatalogic", SqlDbType.VarChar, 100).Value = urlDatalogic
                        .Add("@infoTicket", SqlDbType.VarChar, 150).Value = infoTicket
                        .Add("@imprimirIVA", SqlDbType.Bit).Value = imprimirIVA
                        .Add("@usuarioOperativoRecibirAbono", SqlDbType.Bit).Value = usuarioOperativoRecibirAbono
                        .Add("@resumenDiarioTicket", SqlDbType.Bit).Value = resumenDiarioTicket
                        .Add("@habilitarNoMasTickets", SqlDbType.Bit).Value = habilitarNoMasTicket
                        .Add("@CIFNMT", SqlDbType.VarChar, 100).Value = CIFNMT
                        .Add("@storeCodeNMT", SqlDbType.VarChar, 100).Value = storeCodeNMT
                        .Add("@userNMT", SqlDbType.VarChar, 100).Value = userNMT
                        .Add("@passwordNMT", SqlDbType.VarChar, 100).Value = passwordNMT
                        .Add("@extrasNMT", SqlDbType.VarChar, 200).Value = extrasNMT
                        .Add("@imprimirTicketNMT", SqlDbType.Bit).Value = imprimirTicketNMT
                        .Add("@storeSerialNumberNMT", SqlDbType.VarChar, 100).Value = storeSerialNumberNMT
                        .Add("@proveedorTimbrado", SqlDbType.Int).Value = proveedorTimbrado
                        .Add("@usuarioOperativoResumenDiario", SqlDbType.Bit).Value = usuarioOperativoResumenDiario
                        .Add("@pagoServiciosDatalogic", SqlDbType.Bit).Value = pagoServiciosDatalogic
                        .Add("@remesasPrepagoIntegral", SqlDbType.Bit).Value = remesasPrepagoIntegral
                        .Add("@usuarioPI", SqlDbType.VarChar, 100).Value = usuarioPI
                        .Add("@contrasenaPI", SqlDbType.VarChar, 100).Value = contrasenaPI
                        .Add("@idPuntoVentaPI", SqlDbType.VarChar, 50).Value = idPuntoVentaPI
                        .Add("@ventaTAE3VDigital", SqlDbType.Bit).Value = ventaTAE3VDigital
                        .Add("@url3VDigital", SqlDbType.VarChar, 100).Value = url3VDigital
                        .Add("@usuario3VDigital", SqlDbType.VarChar, 100).Value = usuario3VDigital
                        .Add("@password3VDigital", SqlDbType.VarChar, 100).Value = password3VDigital
                        ' The 3VDigital and ServyTAE timeouts are Strings sent as VarChar.
                        ' timeoutDatalogic, by contrast, is an Int.
                        .Add("@timeOut3VDigital", SqlDbType.VarChar, 100).Value = timeOut3VDigital
                        .Add("@ventaTAEServyTAE", SqlDbType.Bit).Value = ventaTAEServyTae
                        .Add("@urlServyTAE", SqlDbType.VarChar, 100).Value = urlServyTAE
                        .Add("@usuarioServyTAE", SqlDbType.VarChar, 100).Value = usuarioServyTAE
                        .Add("@passwordServyTAE", SqlDbType.VarChar, 100).Value = passwordServyTAE
                        .Add("@timeOutServyTAE", SqlDbType.VarChar, 100).Value = timeOutServyTAE
                    End With
                End With
                ' Runs the insert or modify procedure chosen above. The next two steps are reached
                ' only if it succeeds.
                .ExecSPNonQuery()
                ' Makes the key column editable again after each successful write. If the
                ' procedure throws, this line is skipped and the column keeps its previous
                ' ReadOnly setting.
                ldtConfiguracionGeneral.codigoSucursalColumn.ReadOnly = False
                ' The printer path is saved through GuardarRutaImpresora, not the stored
                ' procedure, and only after the database write has succeeded.
                GuardarRutaImpresora(rutaImpresora)
            End With
        Catch ex As Exception
            ' Lookup, parameter and execution failures all end here, including an exception thrown
            ' by GuardarRutaImpresora, and all share this message.
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)

        End Try
    End Sub

    Private Sub AfectarBDProgramasBeneficios(ByVal codigoProgramaBeneficios As Int16, ByVal estatusProgramaBeneficios As Boolean, ByVal usuarioProgramaBeneficios As String, ByVal passwordProgramaBeneficios As String, ByVal codigoCadenaProgramaBeneficios As String, ByVal codigoSucursalProgramaBeneficios As String, ByVal webServiceProgramaBeneficios As String, ByVal opcion As Integer)
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "dbo.upMProgramasBeneficios"

                    With .Parameters
                        .Clear()
                        ' The Int16 code widens to Int without loss. Here codigoSucursal is a
                        ' VarChar of 30, unlike the SmallInt branch code of the general
                        ' configuration.
                        .Add("@codigoProgramaBeneficios", SqlDbType.Int).Value = codigoProgramaBeneficios
                        .Add("@descripcionProgramaBeneficios", SqlDbType.VarChar, 30).Value = ""
                        .Add("@estatus", SqlDbType.Bit).Value = estatusProgramaBeneficios
                        .Add("@usuario", SqlDbType.VarChar, 30).Value = usuarioProgramaBeneficios
                        .Add("@password", SqlDbType.VarChar, 30).Value = passwordProgramaBeneficios
                        .Add("@codigoCadena", SqlDbType.VarChar, 30).Value = codigoCadenaProgramaBeneficios
                        .Add("@codigoSucursal", SqlDbType.VarChar, 30).Value = codigoSucursalProgramaBeneficios
                        ' Values longer than the declared sizes are cut. A webService address over
                        ' 500 characters, or a user, password, chain or branch value over 30,
                        ' reaches the procedure shortened.
                        .Add("@webService", SqlDbType.VarChar, 500).Value = webServiceProgramaBeneficios
                        .Add("@opcion", SqlDbType.SmallInt).Value = opcion
                    End With
                End With

                ' This uses the same shared command that AfectarBD just used, so the Clear above
                ' is what keeps the general-configuration parameters from being sent here.
                .ExecSPNonQuery()

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the first row of dtRitmoDeVentas is saved, with the given opcion. Returns True on
    ''' success; any failure is thrown instead of returning False.
    ''' </summary>
    Public Function GuardarRitmoDeVentas(ByVal dtRitmoDeVentas As ConfiguracionGeneralDS.RitmoDeVentasDTDataTable, ByVal opcion As Integer) As Boolean
        ' Only row 0 is read. An empty table makes Rows(0) throw, and the exception is rethrown
        ' wrapped.
        Try
            Dim lrowRitmo As DataRow
            lrowRitmo = dtRitmoDeVentas.Rows(0)
            ' Columns are taken by position: Item(0) becomes codigoSucursal, Item(1) becomes
            ' periodo, and Item(2) through Item(13) become enero through diciembre. Each Object is
            ' converted implicitly to the parameter type, so reordered columns or a DBNull cell
            ' fail here with a cast error.
            AfectarBDRitmoDeVentas(lrowRitmo.Item(0), lrowRitmo.Item(1), lrowRitmo.Item(2), lrowRitmo.Item(3), lrowRitmo.Item(4), lrowRitmo.Item(5), lrowRitmo.Item(6), lrowRitmo.Item(7), lrowRitmo.Item(8), lrowRitmo.Item(9), lrowRitmo.Item(10), lrowRitmo.Item(11), lrowRitmo.Item(12), lrowRitmo.Item(13), opcion)
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)
        End Try
    End Function

    Private Sub AfectarBDRitmoDeVentas(ByVal codigoSucursal As Integer, ByVal periodo As String, ByVal enero As Decimal, ByVal febrero As Decimal, ByVal marzo As Decimal, ByVal abril As Decimal, ByVal mayo As Decimal, ByVal junio As Decimal, ByVal julio As Decimal, ByVal agosto As Decimal, ByVal septiembre As Decimal, ByVal octubre As Decimal, ByVal noviembre As Decimal, ByVal diciembre As Decimal, ByVal opcion As Integer)
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "dbo.upIRitmoDeVentas"

                    With .Parameters
                        .Clear()
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        ' @periodo is capped at 4 characters, so a longer string is cut before it
                        ' reaches the procedure.
                        .Add("@periodo", SqlDbType.VarChar, 4).Value = periodo
                        .Add("@enero", SqlDbType.Decimal).Value = enero
                        .Add("@febrero", SqlDbType.Decimal).Value = febrero
                        .Add("@marzo", SqlDbType.Decimal).Value = marzo
                        .Add("@abril", SqlDbType.Decimal).Value = abril
                        .Add("@mayo", SqlDbType.Decimal).Value = mayo
                        .Add("@junio", SqlDbType.Decimal).Value = junio
                        .Add("@julio", SqlDbType.Decimal).Value = julio
                        .Add("@agosto", SqlDbType.Decimal).Value = agosto
                        .Add("@septiembre", SqlDbType.Decimal).Value = septiembre
                        .Add("@octubre", SqlDbType.Decimal).Value = octubre
                        .Add("@noviembre", SqlDbType.Decimal).Value = noviembre
                        .Add("@diciembre", SqlDbType.Decimal).Value = diciembre
                        .Add("@opcion", SqlDbType.SmallInt).Value = opcion
                    End With
                End With
                ' Runs on the same shared command as the other writers. Any earlier parameters
                ' were removed by the Clear above.
                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            ' GuardarRitmoDeVentas wraps this again with the same message, so the cause sits two
            ' InnerException levels down.
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)
        End Try
    End Sub
End Class
