' Holds a branch's general settings, its electronic-invoice settings and its benefit programs in
' in-memory data tables, then writes them to the database through stored procedures. Callers
' either load the tables with FillData, which is refused in Multiple query mode, or build rows
' with the AddItem methods. They then persist with Guardar, Insertar or InsertaLayOut. These three
' share one pattern: they optionally open a transaction on the shared connection, delegate the
' writes, and commit or roll back. The shared lcnConexion.Command is reused by every query, so
' each method resets its text, type and parameters before running.
Partial Public Class ConfiguracionGeneral
    Inherits ProyectoBase.ClaseBase


#Region " Declaraciones "

    'AGREGADO Programas de Beneficios

#End Region


#Region " Metodos Generador "

    ''' <summary>
    ''' Adds one row to the general table and one to the electronic-invoice table from a single
    ''' argument list, so a successful call grows both tables by exactly one row. The arguments are
    ''' not passed in their declared order: the invoice values are taken out and sent to the second
    ''' table.
    ''' </summary>
    Public Sub AddItem(ByVal codigoSucursal As Integer, ByVal nivel As Short, ByVal permitirMultiplesSesiones As Boolean, ByVal imprimirLogoEnFactura As Boolean, ByVal restringirMargen As Boolean, ByVal permitirDevolucionesCredito As Boolean, ByVal presupuestoVenta As Double, ByVal fondoMaximoCaja As Double, ByVal porcentajeUtilidadMinima As Boolean, ByVal redondeo As Double, ByVal imprimirTicketVenta As Boolean, ByVal pedidosReposicionVenta As Boolean, ByVal existenciaNegativo As Boolean, ByVal TasaIVA As Integer, ByVal rutaRespaldo As String, ByVal pagoConTarjetaCDP As Boolean, ByVal URLCDP As String, ByVal companiaCDP As String, ByVal branchCDP As String, ByVal usuarioCDP As String, ByVal contrasena As String, ByVal merchantCDP As String, ByVal pagoConTarjetaLDI As Boolean, ByVal ventaTAELDI As Boolean, ByVal servidorLDI As String, ByVal puertoLDI As String, ByVal empresaLDI As String, ByVal ventaTAEPagatodo As Boolean, ByVal pagoEmpresasPagatodo As Boolean, ByVal respaldarAutomaticamente As Boolean, ByVal codigoImpresora As Integer, ByVal rutaImpresora As String, ByVal utilizarCajonDinero As Boolean, ByVal diasVentas As Integer, ByVal pagoEmpresasLDI As Boolean, ByVal numeroAfiliacionLDI As String, ByVal imprimirTicketEnPinPadLDI As Boolean, ByVal rutaCertificado As String, ByVal contraseñaCertificado As String, ByVal nombreLlave As String, ByVal numeroAprobacion As String, ByVal añoAprobacion As Integer, ByVal folioInicial As Integer, ByVal folioFinal As Integer, ByVal consecutivo As Integer, ByVal serie As String, ByVal rutaArchivosXMLyPDF As String, ByVal impresionEnTicket As Boolean, ByVal hrsVigenciaCotizaciones As Integer, ByVal apartarInventarioCotizaciones As Boolean, ByVal tipoFacturacion As String, ByVal webServiceProveedor As String, ByVal rutaCertificadoProveedor As String, ByVal columnasTicket As Short, ByVal logoEmpresa As Byte(), ByVal pedirLoteCaducidad As Boolean, ByVal mesesCaducidad As Short, ByVal proveedorPedidos As Integer, ByVal porcentajeVentajaProveedor As Double, ByVal numeroAprobacionCBB As String, ByVal fechaAprobacionCBB As Date, ByVal imagenCBB As Byte(), ByVal tipoPErsona As String, ByVal facturaGlobal As String, ByVal usuarioRecetaSALUTIS As String, ByVal contraseñaRecetaSALUTIS As String, ByVal regimenFiscal As String, ByVal contraseñaVendedor As Boolean, ByVal ventaTAEDatalogic As Boolean, ByVal usuarioDatalogic As String, ByVal contraseñaDatalogic As String, ByVal grupoDatalogic As String, ByVal cadenaDatalogic As String, ByVal tiendaDatalogic As String, ByVal keyDatalogic As String, ByVal timeoutDatalogic As Integer, ByVal urlDatalogic As String, ByVal infoTicket As String, ByVal imprimirIVA As Boolean, ByVal webServiceCancelacionProveedor As String, ByVal usuarioOperativoRecibirAbono As Boolean, ByVal resumenDiarioTicket As Boolean, ByVal habilitarNoMasTickets As Boolean, ByVal CIFNMT As String, ByVal storeCodeNMT As String, ByVal userNMT As String, ByVal passwordNMT As String, ByVal extrasNMT As String, ByVal imprimirTicketNMT As Boolean, ByVal storeSerialNumberNMT As String, ByVal proveedorTimbrado As Integer, ByVal urlTimbradoPAX As String, ByVal usuarioTimbradoPAX As String, ByVal contrasenaTimbradoPAX As String, ByVal urlCancelacionPAX As String, ByVal usuarioCancelacionPAX As String, ByVal contrasenaCancelacionPAX As String, ByVal usuarioOperativoResumenDiario As Boolean, ByVal pagoServiciosDatalogic As Boolean, ByVal remesasPrepagoIntegral As Boolean, ByVal usuarioPI As String, ByVal contrasenaPI As String, ByVal idPuntoVentaPI As String)

        Try
            ' In Individual mode the add is refused when the table already holds a row. The check
            ' runs before anything is added, so a refused call changes neither
            ' table.
            If muTipoConsulta = uTipoConsulta.Individual AndAlso ldtConfiguracionGeneral.Rows.Count > 0 Then
                Throw New System.Exception("Solo se puede agregar un solo registro a la vez")
            End If

            ' The last ten row columns are not exposed as parameters. They get fixed defaults in
            ' this order: True, three empty strings, 0, then True, three empty strings, 0.
            ldtConfiguracionGeneral.AddConfiguracionGeneralDTRow(codigoSucursal, nivel, permitirMultiplesSesiones, imprimirLogoEnFactura, restringirMargen, permitirDevolucionesCredito, presupuestoVenta, fondoMaximoCaja, porcentajeUtilidadMinima, redondeo, imprimirTicketVenta, pedidosReposicionVenta, existenciaNegativo, TasaIVA, rutaRespaldo, pagoConTarjetaCDP, URLCDP, companiaCDP, branchCDP, usuarioCDP, contrasena, merchantCDP, pagoConTarjetaLDI, ventaTAELDI, servidorLDI, puertoLDI, empresaLDI, ventaTAEPagatodo, pagoEmpresasPagatodo, respaldarAutomaticamente, codigoImpresora, rutaImpresora, utilizarCajonDinero, diasVentas, pagoEmpresasLDI, numeroAfiliacionLDI, imprimirTicketEnPinPadLDI, hrsVigenciaCotizaciones, apartarInventarioCotizaciones, columnasTicket, logoEmpresa, pedirLoteCaducidad, mesesCaducidad, proveedorPedidos, porcentajeVentajaProveedor, usuarioRecetaSALUTIS, contraseñaRecetaSALUTIS, regimenFiscal, contraseñaVendedor, ventaTAEDatalogic, usuarioDatalogic, contraseñaDatalogic, grupoDatalogic, cadenaDatalogic, tiendaDatalogic, keyDatalogic, timeoutDatalogic, urlDatalogic, infoTicket, imprimirIVA, usuarioOperativoRecibirAbono, resumenDiarioTicket, habilitarNoMasTickets, CIFNMT, storeCodeNMT, userNMT, passwordNMT, extrasNMT, imprimirTicketNMT, storeSerialNumberNMT, proveedorTimbrado, usuarioOperativoResumenDiario, pagoServiciosDatalogic, remesasPrepagoIntegral, usuarioPI, contrasenaPI, idPuntoVentaPI, True, "", "", "", 0, True, "", "", "", 0)
            ' This add runs only after the general row was accepted. If it throws, the general row
            ' stays in its table and the caller sees only the wrapped error.
            ldtConfiguracionFacturaElectronica.AddConfiguracionFacturaElectronicaDTRow(rutaCertificado, contraseñaCertificado, nombreLlave, numeroAprobacion, añoAprobacion, folioInicial, folioFinal, consecutivo, serie, rutaArchivosXMLyPDF, impresionEnTicket, tipoFacturacion, webServiceProveedor, rutaCertificadoProveedor, numeroAprobacionCBB, fechaAprobacionCBB, imagenCBB, tipoPErsona, facturaGlobal, webServiceCancelacionProveedor, urlTimbradoPAX, usuarioTimbradoPAX, contrasenaTimbradoPAX, urlCancelacionPAX, usuarioCancelacionPAX, contrasenaCancelacionPAX)

        Catch ex As System.Exception
            ' Every failure, including the Individual-mode refusal above, reaches the caller
            ' wrapped in a generic exception, with the real cause in InnerException.
            Throw New Exception("Error al tratar de agregar un elemento al dt de Configuración General", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends only an electronic-invoice row and leaves the general table untouched. Unlike
    ''' AddItem, it does not check the query mode, so repeated calls can leave several invoice rows,
    ''' and AfectarBD sends each of them.
    ''' </summary>
    Public Sub addItemFacturaElectronica(ByVal rutaCertificado As String, ByVal contraseñaCertificado As String, ByVal nombreLlave As String, ByVal numeroAprobacion As String, ByVal añoAprobacion As Integer, ByVal folioInicial As Integer, ByVal folioFinal As Integer, ByVal consecutivo As Integer, ByVal serie As String, ByVal rutaArchivosXMLyPDF As String, ByVal impresionEnTicket As Boolean, ByVal tipoFacturacion As String, ByVal webServiceProveedor As String, ByVal rutaCertificadoProveedor As String, ByVal numeroAprobacionCBB As String, ByVal fechaAprobacionCBB As Date, ByVal imagenCBB As Byte(), ByVal tipoPErsona As String, ByVal facturaGlobal As String, ByVal webServiceCancelacionProveedor As String, ByVal urlTimbradoPAX As String, ByVal usuarioTimbradoPAX As String, ByVal contrasenaTimbradoPAX As String, ByVal urlCancelacionPAX As String, ByVal usuarioCancelacionPAX As String, ByVal contrasenaCancelacionPAX As String)
        Try
            ldtConfiguracionFacturaElectronica.AddConfiguracionFacturaElectronicaDTRow(rutaCertificado, contraseñaCertificado, nombreLlave, numeroAprobacion, añoAprobacion, folioInicial, folioFinal, consecutivo, serie, rutaArchivosXMLyPDF, impresionEnTicket, tipoFacturacion, webServiceProveedor, rutaCertificadoProveedor, numeroAprobacionCBB, fechaAprobacionCBB, imagenCBB, tipoPErsona, facturaGlobal, webServiceCancelacionProveedor, urlTimbradoPAX, usuarioTimbradoPAX, contrasenaTimbradoPAX, urlCancelacionPAX, usuarioCancelacionPAX, contrasenaCancelacionPAX)

        Catch ex As System.Exception
            Throw New Exception("Error al tratar de agregar un elemento al dt de Configuración Factura Electrónica", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a benefit-program row. No duplicate check is made on codigoPrograma; any duplicate
    ''' is caught only by constraints the typed table itself may define.
    ''' </summary>
    Public Sub addItemProgramasBeneficios(ByVal codigoPrograma As Integer, ByVal descripcionPrograma As String, ByVal estatusPrograma As Boolean, ByVal usuarioPrograma As String, ByVal passwordPrograma As String, ByVal codigoCadenaPrograma As String, ByVal codigoSucursalPrograma As String, ByVal webservicePrograma As String)
        Try
            ' descripcionPrograma is stored in the row, but AfectarBD does not send it when saving
            ' programs.
            ldtProgramasBeneficios.AddprogramasBeneficiosDTRow(codigoPrograma, descripcionPrograma, estatusPrograma, usuarioPrograma, passwordPrograma, codigoCadenaPrograma, codigoSucursalPrograma, webservicePrograma)

        Catch ex As System.Exception
            Throw New Exception("Error al tratar de agregar un elemento al dt de Programas de Beneficios", ex)
        End Try
    End Sub

#End Region

#Region " Metodos Publicos "

    ''' <summary>
    ''' Fills the caller's printer table in place by running dbo.upCImpresoras. The table is passed
    ''' ByRef, so a caller that passes Nothing depends on ExecSPQuery to deal with it.
    ''' </summary>
    Public Sub TraeImpresoras(ByVal codigoimpresora As Integer, ByVal nombreImpresora As String, ByVal tipoConsulta As Integer, ByVal consulta As Integer, ByRef DTImpresoras As ConfiguracionGeneralDS.impresorasDTDataTable, ByVal Opcion As Integer)

        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCImpresoras"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    ' The command object is shared by the whole class, so clearing first stops
                    ' parameters left by an earlier query from being sent to this procedure.
                    .Clear()
                    .Add("@codigoImpresora", SqlDbType.Int).Value = codigoimpresora
                    ' A Nothing name is turned into an empty string, so the procedure never
                    ' receives a null for this parameter.
                    .Add("@nombreImpresora", SqlDbType.Char, 13).Value = If(nombreImpresora, "")
                    .Add("@tipoConsulta", SqlDbType.TinyInt).Value = tipoConsulta
                    .Add("@consulta", SqlDbType.TinyInt).Value = consulta
                    .Add("@opcion", SqlDbType.Int).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(DTImpresoras, True, SchemaType.Source, True)
        Catch ex As System.Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads both the general and the invoice tables for the single-record mode.
    ''' </summary>
    Public Sub FillData(ByVal opcion As Short)
        Try
            If muTipoConsulta = uTipoConsulta.Multiple Then
                Throw New System.Exception("No se puede consultar un registro si se selecciono la consulta de muchos")
            End If

            ' Replaces the table reference itself rather than clearing rows, so any code still
            ' holding the old table object will not see the new data.
            ldtConfiguracionGeneral = traeDatos(opcion)

            ' The invoice table is cleared before reloading so rows from an earlier load or from
            ' AddItem are not kept next to the fresh ones.
            ldtConfiguracionFacturaElectronica.Rows.Clear()
            MyBase.traeDatos("cnfConfiguracionFacturaElectronicaCnf", "upCConfiguracionFacturaElectronica", ldtConfiguracionFacturaElectronica, 1)

            ' Only when opcion is 2 and the database returned nothing is a blank invoice row
            ' added. It holds empty strings, zero numbers, False, a 1900-01-01 date and no image,
            ' so later code has one row to edit and AfectarBD will save it.
            If opcion = 2 AndAlso ldtConfiguracionFacturaElectronica.Rows.Count = 0 Then
                ldtConfiguracionFacturaElectronica.AddConfiguracionFacturaElectronicaDTRow("", "", "", "", 0, 0, 0, 0, "", "", False, "", "", "", "", New Date(1900, 1, 1), Nothing, "", "", "", "", "", "", "", "", "")
            End If

        Catch ex As System.Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the printer configuration with fixed arguments: Multiple type, code 0, catalog query
    ''' and option 2. Like FillData, it is refused in Multiple query mode.
    ''' </summary>
    Public Sub FillDataConfiguracionImpresora()
        Try
            If muTipoConsulta = uTipoConsulta.Multiple Then
                Throw New System.Exception("No se puede consultar un registro si se selecciono la consulta de muchos")
            End If
            ' The rows are cleared before the table is passed into traeDatosImpresoras, and the
            ' returned table then replaces the field.
            ldtConfiguracionImpresora.Rows.Clear()
            ldtConfiguracionImpresora = traeDatosImpresoras(uTipoConsulta.Multiple, 0, ldtConfiguracionImpresora, ConfiguracionGeneral.Consulta.Catalogo, 2)
        Catch ex As System.Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new DataTable on each call with the ticket columns for one ticket type and
    ''' section. The caller owns the result; no class field is changed.
    ''' </summary>
    Public Function TraeDatosColumnas(ByVal tipoTicket As String, ByVal seccion As String) As DataTable
        Dim dt As DataTable
        Try
            dt = New DataTable
            With lcnConexion.Command
                .CommandText = "dbo.upCImpresionTickets"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@seccion", SqlDbType.Char).Value = seccion
                    .Add("@tipoTicket", SqlDbType.Char).Value = tipoTicket
                End With
            End With
            lcnConexion.ExecSPQuery(dt, True, SchemaType.Source, True)
            Return dt
        Catch ex As System.Exception
            Throw New Exception("Error al tratar de consultar la columna", ex)
        End Try
    End Function

    ''' <summary>
    ''' Resets only the general table, creating it when it is Nothing. The invoice, printer and
    ''' program tables keep their rows.
    ''' </summary>
    Public Sub LimpiarDatos()
        Try
            If ldtConfiguracionGeneral Is Nothing Then
                ldtConfiguracionGeneral = New ConfiguracionGeneralDS.ConfiguracionGeneralDTDataTable
            Else
                ldtConfiguracionGeneral.Rows.Clear()
            End If
        Catch ex As System.Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' If the table is Nothing, the NullReferenceException is caught and rethrown wrapped, so this
    ''' throws instead of returning False.
    ''' </summary>
    Public Function HayDatos() As Boolean
        Try
            Return (ldtConfiguracionGeneral.Rows.Count > 0)
        Catch ex As System.Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try
    End Function

    Public Function HayDatosConfiguracionImpresora() As Boolean
        Try
            Return (ldtConfiguracionImpresora.Rows.Count > 0)
        Catch ex As System.Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try
    End Function

    Public Function HayDatosConfiguracionFacturaElectronica() As Boolean
        Try
            Return (ldtConfiguracionFacturaElectronica.Rows.Count > 0)
        Catch ex As System.Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try
    End Function

    Public Function HayDatosProgramasBeneficios() As Boolean
        Try
            Return (ldtProgramasBeneficios.Rows.Count > 0)
        Catch ex As System.Exception
            Throw New Exception("Error al tratar de determinar si el dt contiene registros", ex)
        End Try
    End Function


    ''' <summary>
    ''' Either returns True or throws; it never returns False. Pass False when the caller already
    ''' holds a transaction on lcnConexion, so the commit or rollback is left to that caller.
    ''' </summary>
    Public Function Guardar(ByVal usaTransaccionInterna As Boolean) As Boolean
        Try
            Dim lblnRetorno As Boolean = True

            If usaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            ' All three tables are written inside this one call. When the transaction is internal,
            ' a failure in any of them rolls back the earlier writes as well.
            AfectarBD(uTipoActualizacion.Insertar)
            lblnRetorno = True

            If usaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return lblnRetorno
        Catch ex As System.Exception
            ' Rollback happens only for a transaction this method opened. With an external
            ' transaction, the caller must roll back after catching the wrapped exception.
            If usaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar la Configuracion", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same transaction handling as Guardar, but it delegates to InsertarBD instead of AfectarBD.
    ''' </summary>
    Public Function Insertar(ByVal usaTransaccionInterna As Boolean) As Boolean
        Try
            Dim lblnRetorno As Boolean = True

            If usaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            InsertarBD(uTipoActualizacion.Insertar)
            lblnRetorno = True

            If usaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return lblnRetorno
        Catch ex As System.Exception
            If usaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar la Configuracion", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same transaction handling, but it writes the layout dataset given by the caller instead of
    ''' the class's own tables.
    ''' </summary>
    Public Function InsertaLayOut(ByVal ldsLayOut As ConfiguracionGeneralDS, ByVal usaTransaccionInterna As Boolean) As Boolean

        Try
            Dim lblnRetorno As Boolean = True

            If usaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            AfectarBDLayOuts(uTipoActualizacion.Insertar, ldsLayOut)
            lblnRetorno = True

            If usaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return lblnRetorno
        Catch ex As System.Exception
            If usaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar la Configuracion", ex)
        End Try
    End Function


#End Region

#Region " Metodos privados "

    'Se agregó el proceso del guardado de la configuracion factura
    Private Sub AfectarBD(ByVal accion As uTipoActualizacion)
        ' Sends general rows first, then invoice rows, then benefit programs. Each row goes out
        ' through its own stored-procedure call, and the first failure stops the rest.
        Try
            Dim lintCodigoSucursal As Integer
            Dim lrowConfiguracionGeneralDT As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow
            Dim lrowConfiguracionFacturaElectronica As ConfiguracionGeneralDS.ConfiguracionFacturaElectronicaDTRow

            'AGREGADO Programas de Beneficios
            Dim lrowProgramasBeneficios As ProgramasBeneficiosDS.programasBeneficiosDTRow

            Dim lbytLogoEmpresa As Byte()
            Dim lbytImagenCBB As Byte()

            ' Every row in the table is visited, whatever its RowState. No rows are skipped, and
            ' none are filtered by change state.
            For Each lrowConfiguracionGeneralDT In ldtConfiguracionGeneral.Rows
                With lrowConfiguracionGeneralDT
                    If .RowState = DataRowState.Added OrElse .RowState = DataRowState.Modified Then
                        ' For new or edited rows, the current branch code is the key sent to the
                        ' database.
                        lintCodigoSucursal = .codigoSucursal
                    Else
                        ' Any other state, such as Unchanged or Deleted, reads the branch code
                        ' from the original version. That version is still available after a row
                        ' is marked deleted, while the current one is not.
                        lintCodigoSucursal = CType(.Item(ldtConfiguracionGeneral.codigoSucursalColumn, DataRowVersion.Original), Integer)
                    End If

                    ' A null logo is replaced by a one-element byte array holding 0, so the save
                    ' call always receives an array and never a null.
                    If .IslogoEmpresaNull Then
                        Dim lbytBuffer(0) As Byte
                        lbytLogoEmpresa = lbytBuffer
                    Else
                        lbytLogoEmpresa = .logoEmpresa
                    End If

                    ' Hands every column to the overload with the long parameter list, converting
                    ' the branch code from Integer to Short. Parameter order matters here because
                    ' the values are matched by position, not by name.
                    AfectarBD(CType(lintCodigoSucursal, Short), .nivel, .permitirMultiplesSesiones, .imprimirLogoEnFactura, .restringirMargen, .permitirDevolucionesCredito, .presupuestoVenta, .fondoMaximoCaja, .porcentajeUtilidadMinima, .redondeo, .imprimirTicketVenta, .pedidosReposicionVenta, .existenciaNegativo, .TasaIVA, .rutaRespaldo, .pagoConTarjetaCDP, .URLCDP, .companiaCDP, .branchCDP, .usuarioCDP, .contrasenaCDP, .merchantCDP, .pagoConTarjetaLDI, .ventaTAELDI, .servidorLDI, .empresaLDI, .puertoLDI, .ventaTAEPagaTodo, .pagoEmpresasPagaTodo, .respaldarAutomaticamente, .codigoImpresora, .rutaImpresora, .utilizarCajonDinero, .diasVenta, .pagoEmpresasLDI, .numeroAfiliacionLDI, .imprimirTicketEnPinPadLDI, .hrsVigenciaCotizaciones, .apartarInventarioCotizaciones, .columnasTicket, lbytLogoEmpresa, .pedirLoteCaducidad, .mesesCaducidad, .proveedorPedidos, .porcentajeVentajaProveedor, .usuarioRecetaSALUTIS, .contraseñaRecetaSALUTIS, .regimenFiscal, .contraseñaVendedor, .ventaTAEDatalogic, .usuarioDatalogic, .contrasenaDatalogic, .grupoDatalogic, .cadenaDatalogic, .tiendaDatalogic, .keyDatalogic, .timeoutDatalogic, .urlDatalogic, .infoTicket, .imprimirIVA, .usuarioOperativoRecibirAbonos, .resumenDiarioTicket, .habilitarNoMasTickets, .CIFNMT, .storeCodeNMT, .userNMT, .passwordNMT, .extrasNMT, .imprimirTicketNMT, .storeSerialNumberNMT, .proveedorTimbrado, .usuarioOperativoResumenDiario, .pagoServiciosDatalogic, .remesasPrepagoIntegral, .usuarioPI, .contrasenaPI, .idPuntoVentaPI, .ventaTAE3VDigital, .url3VDigital, .usuario3VDigital, .password3VDigital, .timeOut3VDigital, .ventaTAEServyTAE, .urlServyTAE, .usuarioServyTAE, .passwordServyTAE, .timeOutServyTAE)
                End With
            Next

            ' Each invoice row is sent to upMConfiguracionFacturaElectronica through the base
            ' afectarBD as name/value pairs, under the cnfConfiguracionFacturaElectronicaCnf
            ' configuration.
            For Each lrowConfiguracionFacturaElectronica In ldtConfiguracionFacturaElectronica
                With lrowConfiguracionFacturaElectronica
                    ' A null CBB image gets the same one-byte placeholder as the logo, so the
                    ' image parameter always receives an array.
                    If .IsimagenCBBNull Then
                        Dim lbytBuffer(0) As Byte
                        lbytImagenCBB = lbytBuffer
                    Else
                        lbytImagenCBB = .imagenCBB
                    End If

                    'SE AGREGA LA NUEVA CAMPO rutaCertificadoProveedor = RUTA DEL CERTIFICADO DE LA SOCIEDAD PARA IMPRIMIR EN COMPROBANTE DE RETENCION DONATIVOS
                    'SE AGREGAN LOS CAMPOS IMAGEN PARA EL CBB
                    MyBase.afectarBD("cnfConfiguracionFacturaElectronicaCnf", "upMConfiguracionFacturaElectronica", "", 1, "rutaCertificado", .rutaCertificado,
                              "contraseñaCertificado", .contraseñaCertificado, "rutaLlave", .rutaLlave, "numeroAprobacion", .numeroAprobacion, "añoAprobacion", .añoAprobacion,
                              "folioInicial", .folioInicial, "folioFinal", .folioFinal, "consecutivo", .consecutivo, "serie", .serie, "rutaArchivosXMLyPDF", .rutaArchivosXMLyPDF,
                              "impresionEnTicket", .impresionEnTicket, "tipoFacturacion", .tipoFacturacion, "webServiceProveedor", .webServiceProveedor, "rutaCertificadoProveedor", .rutaCertificadoProveedor,
                             "numeroAprobacionCBB", .numeroAprobacionCBB, "fechaAprobacionCBB", .fechaAprobacionCBB, "imagenCBB", lbytImagenCBB, "tipoPersona", .tipoPersona, "facturaGlobal", .facturaGlobal,
                             "webServiceCancelacionProveedor", .webServiceCancelacionProveedor,
                             "urlTimbradoPAX", .urlTimbradoPAX,
                             "usuarioTimbradoPAX", .usuarioTimbradoPAX,
                             "contrasenaTimbradoPAX", .contrasenaTimbradoPAX,
                             "urlCancelacionPAX", .urlCancelacionPAX,
                             "usuarioCancelacionPAX", .usuarioCancelacionPAX,
                             "contrasenaCancelacionPAX", .contrasenaCancelacionPAX
                            )
                End With
            Next

            'ALTAS / BAJAS / CAMBIOS DE PROGRAMAS DE BENEFICIOS
            'AGREGADO Programas de Beneficios Guardar
            For Each lrowProgramasBeneficios In ldtProgramasBeneficios
                ' Programs are saved last, so they are written only after every general and
                ' invoice row has succeeded.
                With lrowProgramasBeneficios
                    ' Only the code, status, credentials, chain, branch and web service are sent,
                    ' with a fixed 1 as the final argument. The description column is not passed.
                    AfectarBDProgramasBeneficios(.codigoProgramaBeneficios, .estatus, .usuario, .password, .codigoCadena, .codigoSucursal, .webService, 1)
                End With
            Next

        Catch ex As System.Exception
            ' The message is the same whichever table failed; check InnerException to find which
            ' row and procedure caused it.
            Throw New Exception("Error al tratar de guardar la información en la configuración", ex)
        End Try
    End Sub

#End Region


End Class
