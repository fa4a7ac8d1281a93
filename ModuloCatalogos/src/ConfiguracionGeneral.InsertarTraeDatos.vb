' Reads and writes a branch's general configuration and related catalogs through stored
' procedures, and backs up a database to disk. Every data method uses the one shared lcnConexion
' command in the same order: set the procedure name and type, clear the old parameters, add new
' ones, then execute. The printer path is kept outside the configuration procedure. InsertarBD
' sends it empty and saves the real value with GuardarRutaImpresora, while traeDatos replaces the
' value read with the result of TraerRutaImpresora. Failures are rethrown inside a new Exception
' with a Spanish message, except in Respaldo, which reports them as False.
Imports System.Data.SqlClient
Imports ProyectoBase
Imports Torvavan.ConexionSQL
Imports ModuloCatalogos.ConfiguracionGeneralDS

Partial Public Class ConfiguracionGeneral
    Inherits ClaseBase

    ''' <summary>
    ''' Saves one branch configuration by mapping every argument onto a parameter of
    ''' dbo.upIConfiguracionGeneral, then stores the printer path separately.
    ''' ldtConfiguracionGeneral must hold at least one row. When it is empty, the Rows(0) read
    ''' throws before any command is built, and that error is wrapped like any other. Numeric
    ''' arguments that are wider than their SQL types, such as Integer into SmallInt or Double into
    ''' SmallMoney, are only checked when the procedure runs, so an out-of-range value fails at
    ''' ExecSPNonQuery.
    ''' </summary>
    Private Sub InsertarBD(ByVal codigoSucursal As Short, _
                           ByVal nivel As Short, _
                           ByVal permitirMultiplesSesiones As Boolean, _
                           ByVal imprimirLogoEnFactura As Boolean, _
                           ByVal restringirMargen As Boolean, _
                           ByVal permitirDevolucionesCredito As Boolean, _
                           ByVal presupuestoVenta As Double, _
                           ByVal fondoMaximoCaja As Double, _
                           ByVal porcentajeUtilidadMinima As Double, _
                           ByVal redondeo As Double, _
                           ByVal imprimirTicketVenta As Boolean, _
                           ByVal pedidosReposicionVenta As Boolean, _
                           ByVal existenciaNegativo As Boolean, _
                           ByVal TasaIVA As Integer, _
                           ByVal rutaRespaldo As String, _
                           ByVal pagoConTarjetaCDP As Boolean, _
                           ByVal URLCDP As String, _
                           ByVal companiaCDP As String, _
                           ByVal branchCDP As String, _
                           ByVal usuarioCDP As String, _
                           ByVal contrasena As String, _
                           ByVal merchantCDP As String, _
                           ByVal pagoConTarjetaLDI As Boolean, _
                           ByVal ventaTAELDI As Boolean, _
                           ByVal servidorLDI As String, _
                           ByVal empresaLDI As String, _
                           ByVal puertoLDI As String, _
                           ByVal ventaTAEPagatodo As Boolean, _
                           ByVal pagoEmpresasPagatodo As Boolean, _
                           ByVal respaldarAutomaticamente As Boolean, _
                           ByVal codigoImpresora As Integer, _
                           ByVal rutaImpresora As String, _
                           ByVal utilizarCajonDinero As Boolean, _
                           ByVal diasVenta As Integer, _
                           ByVal pagoEmpresasLDI As Boolean, _
                           ByVal numeroAfiliacionLDI As String, _
                           ByVal imprimirTicketEnPinPadLDI As Boolean, _
                           ByVal hrsVigenciaCotizaciones As Integer, _
                           ByVal apartarInventarioCotizaciones As Boolean, _
                           ByVal columnasTicket As Short, _
                           ByVal logoEmpresa As Byte(), _
                           ByVal pedirLoteCaducidad As Boolean, _
                           ByVal mesesCaducidad As Integer, _
                           ByVal proveedorPedidos As Integer, _
                           ByVal porcentajeVentajaProveedor As Integer, _
                           ByVal usuarioRecetaSALUTIS As String, _
                           ByVal contraseñaRecetaSALUTIS As String, _
                           ByVal regimenFiscal As String, _
                           ByVal contraseñaVendedor As Boolean, _
                           ByVal ventaTAEDatalogic As Boolean, _
                           ByVal usuarioDatalogic As String, _
                           ByVal contraseñaDatalogic As String, _
                           ByVal grupoDatalogic As String, _
                           ByVal cadenaDatalogic As String, _
                           ByVal tiendaDatalogic As String, _
                           ByVal keyDatalogic As String, _
                           ByVal timeoutDatalogic As Integer, _
                           ByVal urlDatalogic As String, _
                           ByVal infoTicket As String, _
                           ByVal imprimirIVA As Boolean, _
                           ByVal usuarioOperativoRecibirAbono As Boolean, _
                           ByVal resumenDiarioTicket As Boolean, _
                           ByVal habilitarNoMasTickets As Boolean, _
                           ByVal CIFNMT As String, _
                           ByVal storeCodeNMT As String, _
                           ByVal userNMT As String, _
                           ByVal passwordNMT As String, _
                           ByVal extrasNMT As String, _
                           ByVal imprimirTicketNMT As Boolean, _
                           ByVal storeSerialNumberNMT As String, _
                           ByVal proveedorTimbrado As Integer, _
                           ByVal usuarioOperativoResumenDiario As Boolean, _
                           ByVal pagoServiciosDatalogic As Boolean, _
                           ByVal remesasPrepagoIntegral As Boolean, _
                           ByVal usuarioPI As String, _
                           ByVal contrasenaPI As String, _
                           ByVal idPuntoVentaPI As String, _
                           ByVal ventaTAE3VDigital As Boolean, _
                           ByVal url3VDigital As String, _
                           ByVal usuario3VDigital As String, _
                           ByVal password3VDigital As String, _
                           ByVal timeOut3VDigital As String, _
                           ByVal ventaTAEServyTae As Boolean, _
                           ByVal urlServyTAE As String, _
                           ByVal usuarioServyTAE As String, _
                           ByVal passwordServyTAE As String, _
                           ByVal timeOutServyTAE As String)

        Dim mdtDatos As ConfiguracionGeneralDS.ConfiguracionGeneralDTRow

        Try
            mdtDatos = ldtConfiguracionGeneral.Rows(0)

            'Verificar si existe o hay que insertar
            ldtConfiguracionGeneral.FindBycodigoSucursal(codigoSucursal)
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    ' Every method of the class shares this command object, so the previous call's
                    ' parameters must be removed before this list is built. Without the clear,
                    ' duplicate or leftover names would reach the procedure.
                    .Parameters.Clear()
                    .CommandText = "dbo.upIConfiguracionGeneral"
                    With .Parameters
                        ' For a stored procedure, SqlClient binds parameters by name. The order of
                        ' these Add calls therefore does not matter, but each name must match one
                        ' the procedure declares.
                        .Add("@codigoSucursal", SqlDbType.SmallInt).Value = codigoSucursal
                        .Add("@nivel", SqlDbType.SmallInt).Value = nivel
                        .Add("@permitirMultiplesSesiones", SqlDbType.Bit).Value = permitirMultiplesSesiones
                        .Add("@imprimirLogoEnFactura", SqlDbType.Bit).Value = imprimirLogoEnFactura
                        .Add("@restringirMargen", SqlDbType.Bit).Value = restringirMargen
                        .Add("@permitirDevolucionesCredito", SqlDbType.Bit).Value = permitirDevolucionesCredito
                        ' Money takes the Double as it is. SmallMoney, used just below, only holds
                        ' about ±214,748.3647 with four decimals. So 15.5 or 0.5 pass for
                        ' porcentajeUtilidadMinima and redondeo, while 300000 fails at execution.
                        .Add("@presupuestoVenta", SqlDbType.Money).Value = presupuestoVenta
                        .Add("@fondoMaximoCaja", SqlDbType.Money).Value = fondoMaximoCaja
                        .Add("@porcentajeUtilidadMinima", SqlDbType.SmallMoney).Value = porcentajeUtilidadMinima
                        .Add("@redondeo", SqlDbType.SmallMoney).Value = redondeo
                        .Add("@imprimirTicketVenta", SqlDbType.Bit).Value = imprimirTicketVenta
                        .Add("@pedidosReposicionVenta", SqlDbType.Bit).Value = pedidosReposicionVenta
                        .Add("@existenciaNegativo", SqlDbType.Bit).Value = existenciaNegativo
                        ' TasaIVA is an Integer sent as SmallInt, so it must stay between -32768
                        ' and 32767. A rate such as 16 passes unchanged.
                        .Add("@TasaIVA", SqlDbType.SmallInt).Value = TasaIVA
                        ' Each string parameter carries a Size, and a longer value is cut to that
                        ' many characters before it is sent. For example, a 160-character backup
                        ' path arrives as its first 150 characters.
                        .Add("@rutaRespaldo", SqlDbType.VarChar, 150).Value = rutaRespaldo

                        .Add("@pagoConTarjetaCDP", SqlDbType.Bit).Value = pagoConTarjetaCDP
                        .Add("@URLCDP", SqlDbType.VarChar, 100).Value = URLCDP
                        .Add("@companiaCDP", SqlDbType.VarChar, 20).Value = companiaCDP
                        .Add("@branchCDP", SqlDbType.VarChar, 20).Value = branchCDP
                        .Add("@usuarioCDP", SqlDbType.VarChar, 20).Value = usuarioCDP
                        ' The argument named contrasena supplies @contrasenaCDP. The procedure
                        ' sees only the parameter name, not the argument name.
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
                        ' The printer path is always sent as an empty string here. The
                        ' rutaImpresora argument is stored after the save by GuardarRutaImpresora,
                        ' and traeDatos reads it back through TraerRutaImpresora.
                        .Add("@rutaImpresora", SqlDbType.VarChar, 80).Value = ""
                        .Add("@utilizarCajonDinero", SqlDbType.Bit).Value = utilizarCajonDinero
                        .Add("@diasVenta", SqlDbType.Int).Value = diasVenta
                        .Add("@pagoEmpresasLDI", SqlDbType.Bit).Value = pagoEmpresasLDI

                        .Add("@numeroAfiliacionLDI", SqlDbType.VarChar, 20).Value = numeroAfiliacionLDI
                        .Add("@imprimirTicketEnPinPadLDI", SqlDbType.Bit).Value = imprimirTicketEnPinPadLDI

                        .Add("@hrsVigenciaCotizaciones", SqlDbType.Int).Value = hrsVigenciaCotizaciones
                        .Add("@apartarInventarioCotizaciones", SqlDbType.Bit).Value = apartarInventarioCotizaciones
                        .Add("@columnasTicket", SqlDbType.SmallInt).Value = columnasTicket
                        ' If logoEmpresa, or any string argument, is Nothing rather than
                        ' DBNull.Value, ADO.NET leaves that parameter out of the call. The
                        ' procedure must then have a default for it, or the execution fails.
                        .Add("@logoEmpresa", SqlDbType.Image).Value = logoEmpresa
                        .Add("@pedirLoteCaducidad", SqlDbType.Bit).Value = pedirLoteCaducidad

                        ' mesesCaducidad, and porcentajeVentajaProveedor below, are Integers
                        ' narrowed to SmallInt. They have the same -32768 to 32767 limit as
                        ' TasaIVA.
                        .Add("@mesesCaducidad", SqlDbType.SmallInt).Value = mesesCaducidad

                        .Add("@proveedorPedidos", SqlDbType.Int).Value = proveedorPedidos
                        .Add("@porcentajeVentajaProveedor", SqlDbType.SmallInt).Value = porcentajeVentajaProveedor

                        .Add("@usuarioRecetaSALUTIS", SqlDbType.VarChar, 20).Value = usuarioRecetaSALUTIS
                        .Add("@contraseñaRecetaSALUTIS", SqlDbType.VarChar, 20).Value = contraseñaRecetaSALUTIS

                        ' The fiscal regime text may be up to 500 characters, the widest string
                        ' sent by this method.
                        .Add("@regimenFiscal", SqlDbType.VarChar, 500).Value = regimenFiscal


                        .Add("@contraseñaVendedor", SqlDbType.Bit).Value = contraseñaVendedor

                        .Add("@ventaTAEDatalogic", SqlDbType.Bit).Value = ventaTAEDatalogic
                        .Add("@usuarioDatalogic", SqlDbType.VarChar, 50).Value = usuarioDatalogic
                        .Add("@contrasenaDatalogic", SqlDbType.VarChar, 50).Value = contraseñaDatalogic
                        ' The Datalogic group, chain and store codes are limited to four
                        ' characters each. Longer codes are cut to four.
                        .Add("@grupoDatalogic", SqlDbType.VarChar, 4).Value = grupoDatalogic
                        .Add("@cadenaDatalogic", SqlDbType.VarChar, 4).Value = cadenaDatalogic
                        .Add("@tiendaDatalogic", SqlDbType.VarChar, 4).Value = tiendaDatalogic
                        .Add("@keyDatalogic", SqlDbType.VarChar, 20).Value = keyDatalogic
                        ' This timeout is an Int, so its argument must already be a number. The 3V
                        ' Digital and ServyTAE timeouts further down travel as strings of up to
                        ' 100 characters instead.
                        .Add("@timeoutDatalogic", SqlDbType.Int).Value = timeoutDatalogic
                        .Add("@urlDatalogic", SqlDbType.VarChar, 100).Value = urlDatalogic
                        .Add("@infoTicket", SqlDbType.VarChar, 150).Value = infoTicket
                        .Add("@imprimirIVA", SqlDbType.Bit).Value = imprimirIVA

                        .Add("@usuarioOperativoRecibirAbono", SqlDbType.Bit).Value = usuarioOperativoRecibirAbono

                        .Add("@resumenDiarioTicket", SqlDbType.Bit).Value = resumenDiarioTicket

                        .Add("@habilitarNoMasTickets", SqlDbType.Bit).Value = habilitarNoMasTickets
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
                        .Add("@idPuntoVentaPI", SqlDbType.VarChar, 100).Value = idPuntoVentaPI
                        'TAE 3V Digital
                        .Add("@ventaTAE3VDigital", SqlDbType.Bit).Value = ventaTAE3VDigital
                        .Add("@url3VDigital", SqlDbType.VarChar, 100).Value = url3VDigital
                        .Add("@usuario3VDigital", SqlDbType.VarChar, 100).Value = usuario3VDigital
                        .Add("@password3VDigital", SqlDbType.VarChar, 100).Value = password3VDigital
                        .Add("@timeOut3VDigital", SqlDbType.VarChar, 100).Value = timeOut3VDigital
                        'Servy TAE
                        .Add("@ventaTAEServyTAE", SqlDbType.Bit).Value = ventaTAEServyTae
                        .Add("@urlServyTAE", SqlDbType.VarChar, 100).Value = urlServyTAE
                        .Add("@usuarioServyTAE", SqlDbType.VarChar, 100).Value = usuarioServyTAE
                        .Add("@passwordServyTAE", SqlDbType.VarChar, 100).Value = passwordServyTAE
                        .Add("@timeOutServyTAE", SqlDbType.VarChar, 100).Value = timeOutServyTAE
                    End With
                End With

                ' The insert runs only once every parameter is set. If it throws, the two steps
                ' below are skipped, so no printer path is saved for a failed configuration save.
                .ExecSPNonQuery()
                ' After a successful save, the codigoSucursal column of ldtConfiguracionGeneral is
                ' made writable again. The in-memory table stays editable for the caller.
                ldtConfiguracionGeneral.codigoSucursalColumn.ReadOnly = False
                ' This step runs last. If it fails, the error still comes out of the catch below,
                ' even though the database row has already been written by then.
                GuardarRutaImpresora(rutaImpresora)
            End With
        Catch ex As Exception
            ' Every failure is rethrown with this message and the original exception as
            ' InnerException. That covers the empty-table read, the procedure call and the
            ' printer-path save.
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs dbo.upCConfiguracionGeneral with the given option and returns a newly created typed
    ''' table. Each call therefore yields a fresh table rather than refilling
    ''' ldtConfiguracionGeneral.
    ''' </summary>
    Public Overloads Function traeDatos(ByVal opcion As Short) As ConfiguracionGeneralDS.ConfiguracionGeneralDTDataTable
        Dim ldtResultado As ConfiguracionGeneralDS.ConfiguracionGeneralDTDataTable
        Try
            ldtResultado = New ConfiguracionGeneralDS.ConfiguracionGeneralDTDataTable
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCConfiguracionGeneral"
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    ' The Short option is sent as Int, so every Short value fits without
                    ' narrowing.
                    .Parameters.Add("@opcion", SqlDbType.Int).Value = opcion
                End With

                .ExecSPQuery(ldtResultado, True)
                ' Only the first row gets the printer path from TraerRutaImpresora, and any
                ' further rows keep the value the procedure returned. An empty result skips the
                ' call and is returned as an empty table.
                If ldtResultado.Rows.Count > 0 Then
                    ldtResultado.Item(0).rutaImpresora = TraerRutaImpresora()
                End If
            End With
            Return ldtResultado
        Catch ex As Exception
            ' Errors from the query and from TraerRutaImpresora both come out with this message
            ' and the original as InnerException.
            Throw New Exception("Error al tratar de consultar el dato", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether dbo.upCBuscaFolios returns any row for the folio, branch and option. One or
    ''' more rows give True and none give False; the contents of the rows are never read.
    ''' </summary>
    Public Function BuscaFolio(ByVal folio As String, ByVal codigoSucursal As Integer, ByVal opcion As Integer) As Boolean
        Dim ldtResultado As DataTable

        Try

            ldtResultado = New DataTable
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCBuscaFolios"
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    ' A folio longer than 10 characters is cut to its first 10 before the search.
                    ' Two folios that differ only after that point are therefore looked up as the
                    ' same one.
                    .Parameters.Add("@folio", SqlDbType.VarChar, 10).Value = folio
                    .Parameters.Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Parameters.Add("@opcion", SqlDbType.Int).Value = opcion
                End With

                .ExecSPQuery(ldtResultado, True)
                If ldtResultado.Rows.Count > 0 Then
                    BuscaFolio = True
                Else
                    BuscaFolio = False

                End If
            End With
        Catch ex As Exception
            ' Any exception, including a lost connection, is raised to the caller, so a failed
            ' query is not reported as a folio that does not exist.
            Throw New Exception("Error al tratar de consultar el dato", ex)
        End Try
    End Function

    Private Function ValidaInfoAntesGuardar() As Boolean

        Try

        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la información", ex)
        End Try

    End Function

    ''' <summary>
    ''' Fills the caller's table from dbo.upCImpresoras and returns that same instance, not a new
    ''' one. The option and both enum arguments select what the procedure returns.
    ''' </summary>
    Private Function traeDatosImpresoras _
                        (ByVal consultar As uTipoConsulta, _
                         ByVal codigoImpresora As Integer, _
                         ByVal impresorasDT As DataTable, _
                         ByVal consulta As Consulta, _
                         ByVal opcion As Byte) As DataTable
        Try

            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCImpresoras"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        ' codigoImpresora is an Integer sent as TinyInt, so only values from 0 to
                        ' 255 fit. A larger code fails when the query runs.
                        .Add("@codigoImpresora", SqlDbType.TinyInt).Value = codigoImpresora
                        ' The printer name is always sent empty. Only the code, the two enum
                        ' values and the option vary between calls.
                        .Add("@nombreImpresora", SqlDbType.VarChar, 50).Value = ""
                        ' Each enum is sent as its underlying numeric value, which must also fit
                        ' in TinyInt.
                        .Add("@tipoConsulta", SqlDbType.TinyInt).Value = consultar
                        .Add("@consulta", SqlDbType.TinyInt).Value = consulta
                        .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                    End With
                End With
                .ExecSPQuery(impresorasDT, True)
                Return impresorasDT
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Function


    ''' <summary>
    ''' Writes a full backup of basedatos on servidor to the folder ruta. It opens a separate
    ''' connection that uses Windows integrated security and does not go through lcnConexion. It
    ''' returns True only when the BACKUP statement completes. Any failure, from building the
    ''' connection to writing the file, yields False without raising an exception.
    ''' </summary>
    Public Function Respaldo(ByVal conexion As Torvavan.ConexionSQL.Conexion, ByVal servidor As String, ByVal basedatos As String, ByVal ruta As String) As Boolean
        Try
            Dim constructor As New SqlConnectionStringBuilder()
            constructor.DataSource = servidor
            constructor.IntegratedSecurity = True
            constructor.InitialCatalog = basedatos
            Dim sqlConexion As SqlConnection = New SqlConnection(constructor.ConnectionString)
            Try
                Dim sqlCommand As SqlCommand
                Dim backup As String
                ' For basedatos "Ventas" and ruta "D:\Respaldos", the file becomes
                ' D:\Respaldos\Ventas.bak and the backup set is named "Ventas-Full Database
                ' Backup". The path is resolved by the SQL Server machine, not by the client.
                backup = basedatos + ".bak"
                sqlConexion.Open()
                ' BACKUP DATABASE accepts variables for the database, file and set names, so none
                ' of them is joined into the SQL text. INIT overwrites any backup sets already in
                ' the file, SKIP ignores their expiration, and NOFORMAT keeps the existing media
                ' header. STATS = 10 emits progress messages every ten percent.
                sqlCommand = New SqlCommand("BACKUP DATABASE @basedatos TO DISK = @archivo WITH NOFORMAT, INIT, NAME = @nombre, SKIP, STATS = 10", sqlConexion)
                sqlCommand.Parameters.Add("@basedatos", SqlDbType.NVarChar).Value = basedatos
                sqlCommand.Parameters.Add("@archivo", SqlDbType.NVarChar).Value = ruta + "\" + backup
                sqlCommand.Parameters.Add("@nombre", SqlDbType.NVarChar).Value = basedatos + "-Full Database Backup"
                ' The command keeps SqlCommand's default 30-second CommandTimeout. A backup that
                ' runs longer is aborted and reported as False.
                sqlCommand.ExecuteNonQuery()
                Respaldo = True
            Catch exs As Exception
                Respaldo = False
            Finally
                ' Close runs whether or not the backup succeeded, so the connection is released on
                ' both paths.
                sqlConexion.Close()
            End Try
        Catch exs As Exception
            ' This outer catch covers failures before the inner block, such as a connection string
            ' that cannot be built from servidor or basedatos.
            Respaldo = False
        End Try

    End Function

    ''' <summary>
    ''' Public wrapper that passes the Short opcion on to TraeListaServicios, whose parameter is a
    ''' Byte. The value is narrowed at that call, so anything outside 0 to 255 throws an overflow,
    ''' which is wrapped here with the listing message. Errors from inside TraeListaServicios arrive
    ''' already wrapped, so they end up nested two levels deep.
    ''' </summary>
    Public Sub FillDataListadoServicios(ByVal proveedorServicio As Integer, ByRef dtServicios As serviciosDTDataTable, ByVal opcion As Short)
        Try
            TraeListaServicios(proveedorServicio, dtServicios, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el listado de empresas", ex)
        End Try
    End Sub

    Private Sub TraeListaServicios(ByVal proveedorServicio As Integer, ByRef dtServicios As serviciosDTDataTable, ByVal Opcion As Byte)
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCServiciosElectronicos"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoServicioElectronico", SqlDbType.Int).Value = proveedorServicio
                        .Add("@telefonica", SqlDbType.Int).Value = 0
                        .Add("@proveedor", SqlDbType.Int).Value = 0
                        .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                    End With
                End With
                .ExecSPQuery(dtServicios, True)
                ' After the fill, the fourth column (index 3) is made writable so callers can
                ' change its values in the returned rows. The table must have at least four
                ' columns, or Columns(3) throws.
                dtServicios.Columns(3).ReadOnly = False
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de servicios electrónicos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' General form of the service query, where the caller chooses all four values. The ByRef table
    ''' is filled in place and is never replaced with a new instance.
    ''' </summary>
    Private Sub TraeDatosServicios(ByVal proveedorServicio As Integer, ByVal telefonica As Integer, ByVal proveedor As Integer, ByRef dtServicios As DataTable, ByVal Opcion As Byte)
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCServiciosElectronicos"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoServicioElectronico", SqlDbType.Int).Value = proveedorServicio
                        .Add("@telefonica", SqlDbType.Int).Value = telefonica
                        .Add("@proveedor", SqlDbType.Int).Value = proveedor
                        .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                    End With
                End With
                .ExecSPQuery(dtServicios, True)
                ' As in TraeListaServicios, index 3 is reopened for writing and must exist in the
                ' filled table.
                dtServicios.Columns(3).ReadOnly = False
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de servicios electrónicos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Queries the expense catalog by identifier and description. The description is cut to 100
    ''' characters, and the result goes into the caller's table.
    ''' </summary>
    Private Sub TraeDatosCatalagoGastos(ByVal idGasto As Integer, ByVal descripcionGasto As String, ByRef dtGastos As DataTable, ByVal Opcion As Byte)
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCCatalagoGastos"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@idGasto", SqlDbType.Int).Value = idGasto
                        .Add("@descripcionGasto", SqlDbType.VarChar, 100).Value = descripcionGasto
                        .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                    End With
                End With
                .ExecSPQuery(dtGastos, True)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de Catálago de Gastos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Queries the expense configuration of one branch for a period and month, filling the caller's
    ''' table in place.
    ''' </summary>
    Private Sub TraeDatosConfiguracionGastos(ByVal codigoSucursal As Integer, ByVal periodo As String, ByVal mesPeriodo As String, ByRef dtConfigurarGastos As DataTable, ByVal Opcion As Byte)
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCConfiguracionGastos"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@periodo", SqlDbType.VarChar, 100).Value = periodo
                        ' mesPeriodo arrives as a string but is bound as Int. A value such as "03"
                        ' is converted when the command runs, while a non-numeric one fails and
                        ' comes out as the wrapped exception.
                        .Add("@mesPeriodo", SqlDbType.Int).Value = mesPeriodo
                        .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                    End With
                End With
                .ExecSPQuery(dtConfigurarGastos, True)
                ' The sixth column (index 5) is made writable after the fill, so the result must
                ' have at least six columns.
                dtConfigurarGastos.Columns(5).ReadOnly = False
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de Catálago de Gastos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the given table, refills it through TraeProgramasBeneficios always with option 1,
    ''' and returns that same instance. The ByRef argument and the return value therefore refer to
    ''' one table.
    ''' </summary>
    Public Function fillDataProgramasBeneficios(codigoPrograma As Integer, ByRef ldtProgramasBeneficios As ProgramasBeneficiosDS.programasBeneficiosDTDataTable) As ProgramasBeneficiosDS.programasBeneficiosDTDataTable
        Try
            ldtProgramasBeneficios.Clear()
            TraeProgramasBeneficios(codigoPrograma, ldtProgramasBeneficios, 1)
            Return ldtProgramasBeneficios
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' The option is declared Integer but travels as TinyInt, so only values from 0 to 255 are
    ''' accepted. fillDataProgramasBeneficios always passes 1.
    ''' </summary>
    Private Sub TraeProgramasBeneficios(ByVal codigoPrograma As Integer, ByRef dtProgramaBenecifios As ProgramasBeneficiosDS.programasBeneficiosDTDataTable, ByVal Opcion As Integer)
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCProgramasBeneficios"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoPrograma", SqlDbType.Int).Value = codigoPrograma
                        .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                    End With
                End With
                .ExecSPQuery(dtProgramaBenecifios, True)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos en web", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the given table, fills it through TraeRitmoDeVentas with the caller's branch, period
    ''' and option, and returns the same instance. Clearing first keeps rows from an earlier period
    ''' out of the result.
    ''' </summary>
    Public Function fillDataRitmoDeVentas(ByVal codigoSucursal As Integer, ByVal periodo As String, ByRef ldtRitmoDeVentas As ConfiguracionGeneralDS.RitmoDeVentasDTDataTable, ByVal opcion As Integer) As ConfiguracionGeneralDS.RitmoDeVentasDTDataTable
        Try
            ldtRitmoDeVentas.Clear()
            TraeRitmoDeVentas(codigoSucursal, periodo, ldtRitmoDeVentas, opcion)
            Return ldtRitmoDeVentas
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    Private Sub TraeRitmoDeVentas(ByVal codigoSucursal As Integer, ByVal periodo As String, ByRef dtRitmoDeVentas As ConfiguracionGeneralDS.RitmoDeVentasDTDataTable, ByVal Opcion As Integer)
        Try
            With lcnConexion
                With .Command
                    .CommandText = "dbo.upCRitmoDeVentas"
                    .CommandType = CommandType.StoredProcedure
                    With .Parameters
                        .Clear()
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        ' The period is limited to four characters, and a longer value is cut to
                        ' its first four. The option, unlike in most queries here, is sent as a
                        ' full Int.
                        .Add("@periodo", SqlDbType.VarChar, 4).Value = periodo
                        .Add("@opcion", SqlDbType.Int).Value = Opcion
                    End With
                End With
                .ExecSPQuery(dtRitmoDeVentas, True)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos en web", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Empties the combo table, fills it through TraeProgramasBeneficiosCombo with the caller's
    ''' option, and returns the same instance that was passed in. Any failure is rethrown with the
    ''' fill message.
    ''' </summary>
    Public Function fillDataComboProgramas(ByRef ldtComboProgramas As ProgramasBeneficiosDS.comboProgramasDTDataTable, ByVal opcion As Integer) As ProgramasBeneficiosDS.comboProgramasDTDataTable
        Try
            ldtComboProgramas.Clear()
            TraeProgramasBeneficiosCombo(ldtComboProgramas, opcion)
            Return ldtComboProgramas
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

End Class
