''' <summary>
''' Wraps inventory work on the inherited database connection: reading stock, kardex and lot data,
''' recording stock movements, recalculating average cost and filling report tables through stored
''' procedures. Each method that builds a command here reuses the connection's single Command
''' object. It clears the parameters, sets the procedure name and executes, so each call overwrites
''' what the previous one left there. Public read methods hand their arguments to the private
''' TraerDatos, ConsultaExistencias and lot-query helpers, which own the parameter lists.
''' GuardaMovimientosDeInventario drives the write path: it takes two folios, writes a header, then
''' a detail record and an AfectarInventario call per product row, and finally optional lot records.
''' The constructor loads the general configuration once and keeps its level and negative-stock
''' flag, with fixed fallbacks when no configuration row exists.
''' </summary>
Public Class Inventarios
    Inherits ProyectoBase.ClaseBase

    Private ldtInventarioGeneral As InventariosDS.invMovimientosInventarioGeneralDTDataTable
    Private ldtExistencias As InventariosDS.ExistenciasDTDataTable
    Private lConfigGral As ModuloCatalogos.ConfiguracionGeneral
    Private lFolioMovimiento As String
    Private lReferencia As String
    Private lFechaMovtoGral As Date
    Private lCodigoSucursal As Short
    Private lCodigoProducto As Integer
    ''' <summary>
    ''' Level taken from the general configuration, or 1 when the configuration query returns no
    ''' data.
    ''' </summary>
    Private lnNivel As Short
    ''' <summary>
    ''' Negative-stock flag from the general configuration; it falls back to True when the
    ''' configuration query returns no data.
    ''' </summary>
    Private lbExistenciaNegativo As Boolean

    Public Enum ReportesInventario
        Total = 1 : ReporteDetallado = 1
        Departamentos = 2 : ReportePorDepartamento = 2
        DepartamentosTodos = 3 : ReportePorDepartamentoTodos = 3
    End Enum

    Public Enum TipoMovimiento
        EntradaPorAjuste = 1 : Entrada = 1 : Entradas = 1 : AjusteEntrada = 1 : EntradaSobrante = 1 : EntradasajusteInventarios = 1
        SalidaPorAjuste = 2 : Salida = 2 : Salidas = 2 : AjusteSalida = 2 : SalidaFaltante = 2
        SalidaPorVenta = 11
        EntradaPorDevolucionVenta = 12 : CJ_Dev_Ventas = 12
        EntradaPorCompra = 16 : Compra = 16
        SalidaPorDevolucionCompra = 18 : DevolucionCompra = 18
        'Existencia inicial al dar de alta un producto
        AltasAlInventario = 1
    End Enum

    Public Enum Consulta
        Catalogo = 1
        Reporte
        ConsultaDiasInventario = 3
        ConsultaOptimoPorProducto = 4
        ExistenciaFinal = 5
    End Enum

    ''' <summary>
    ''' Opción de traerExistencias: el almacén de la sucursal (la opción de catálogo).
    ''' </summary>
    Public Enum tipoAlmacen
        Almacen = Consulta.Catalogo
    End Enum

    Public Enum TraeDatosInventario
        MovimientosUnProducto = 1 : Todo = 1 : UnElemento = 1
        ExistenciaUnProducto = 2 : PorCodigoProducto = 2 : EnExistencia = 2 : ExistenciaAfectada = 2
        CostoPromedioUnProducto = 3 : undProducto = 3 : Transito = 3
    End Enum

    Public Enum RespuestaTraerDatos
        TodoOK
        NoHayInformacion
        ConDatos = TodoOK
        SinDatos = NoHayInformacion
    End Enum

    ''' <summary>
    ''' Códigos de los mensajes de cnfFrmMensajes que muestran las pantallas de inventario.
    ''' </summary>
    Public Enum MensajesError
        NoExistenDiferencias = 155
    End Enum

    ''' <summary>
    ''' Builds the configuration reader and the two typed tables, then loads configuration row 1.
    ''' Any failure is rethrown wrapped, so a half-built object is never returned to the caller.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion)
        MyBase.New(cn)
        Try
            lConfigGral = New ModuloCatalogos.ConfiguracionGeneral(cn)
            ldtInventarioGeneral = New InventariosDS.invMovimientosInventarioGeneralDTDataTable
            ldtExistencias = New InventariosDS.ExistenciasDTDataTable
            ' Must run before HayDatos is checked; HayDatos then tells whether row 1 was found.
            lConfigGral.FillData(1)
            If lConfigGral.HayDatos Then
                lnNivel = lConfigGral.prNivel
                lbExistenciaNegativo = lConfigGral.prExistenciaNegativo
            Else
                lnNivel = 1
                lbExistenciaNegativo = True
            End If
            ' Sets the inherited query mode to SoloDatos for this instance once the configuration
            ' has been read.
            muTipoConsulta = uTipoConsulta.SoloDatos
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto ventas.", ex)
        End Try
    End Sub
    Public Function ConsultaMovimientos(ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal existencia As Double, ByVal opcion As TraeDatosInventario, ByRef respuesta As RespuestaTraerDatos) As DataTable
        Try
            respuesta = RespuestaTraerDatos.TodoOK
            Dim ldt As DataTable = TraerDatos(codigoSucursal, codigoProducto, fechaInicial, fechaFinal, existencia, opcion)
            If ldt.Rows.Count = 0 Then
                respuesta = RespuestaTraerDatos.NoHayInformacion
            End If
            Return ldt
        Catch ex As Exception
            Throw New Exception("Error en el Método ConsultaMovimientos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Always replaces dtConsulta with a fresh typed table before querying, so rows from an earlier
    ''' call never carry over. It returns True only when the period query yields at least one row.
    ''' </summary>
    Public Function traerExistencias(ByVal codigoProducto As Integer, ByVal codigoSucursal As Short, ByVal periodo As String, _
ByRef dtConsulta As InventariosDS.ExistenciasDTDataTable, Optional ByVal opcion As Short = Consulta.Catalogo) As Boolean
        Try
            dtConsulta = New InventariosDS.ExistenciasDTDataTable
            ' The consulta argument is fixed to Catalogo and only the caller's opcion varies. This
            ' overload sends the periodo string and today's date for both date parameters.
            ConsultaExistencias(uTipoConsulta.DatosEstructura, codigoProducto, codigoSucursal, periodo, dtConsulta, Consulta.Catalogo, opcion)
            Return dtConsulta.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Unlike traerExistencias, this does not create dtConsulta, so the caller must pass an
    ''' existing table. The date-range overload of ConsultaExistencias fills it, and the result is
    ''' True when it holds any row.
    ''' </summary>
    Public Function traerExistenciaInicial(ByVal codigoProducto As Integer, ByVal codigoSucursal As Short, ByVal fechaInicial As Date, ByVal fechaFinal As Date, _
    ByRef dtConsulta As DataTable, Optional ByVal opcion As Short = Consulta.Catalogo) As Boolean

        Try
            ConsultaExistencias(uTipoConsulta.DatosEstructura, codigoProducto, codigoSucursal, fechaInicial, fechaFinal, dtConsulta, Consulta.Catalogo, opcion)
            Return dtConsulta.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Computes a new weighted average cost from the stored stock and average for the product,
    ''' branch and period. The stock is read as the first row of upCinvExistencias, or as zero when
    ''' no row exists.
    ''' </summary>
    Public Function CostoPromedio(ByVal codigoProducto As Integer, ByVal codigoSucursal As Short, ByVal periodo As String, _
ByVal CostoEntrada As Double, ByVal CantidadEntrada As Double, ByVal TipoMov As String) As Double
        Dim ldtExis As New InventariosDS.ExistenciasDTDataTable
        Dim costoPromedioNuevo As Double
        Try
            Dim existenciaAnt, costoPromAnt As Double
            ' Both consulta and opcion are Catalogo here, the same as traerExistencias with its
            ' default option.
            ConsultaExistencias(uTipoConsulta.DatosEstructura, codigoProducto, codigoSucursal, periodo, ldtExis, Consulta.Catalogo, Consulta.Catalogo)
            If ldtExis.Rows.Count > 0 Then
                existenciaAnt = ldtExis.Rows(0)("existenciaActual")
                costoPromAnt = ldtExis.Rows(0)("costoPromedio")
            Else
                existenciaAnt = 0
                costoPromAnt = 0
            End If
            ' Trim lets padded codes such as "E " match. A code other than E or S leaves
            ' costoPromedioNuevo at its default 0, and a Nothing TipoMov fails here and surfaces
            ' as the wrapped exception.
            If TipoMov.Trim = "E" Then
                ' Guards the division: when stock plus the entry is exactly zero the result is 0
                ' instead of an infinite or undefined value.
                If existenciaAnt + CantidadEntrada = 0 Then
                    costoPromedioNuevo = 0
                Else
                    ' Example: 10 units on hand at 5.00 plus an entry of 10 at 8.00 gives (50 +
                    ' 80) / 20 = 6.50.
                    costoPromedioNuevo = ((costoPromAnt * existenciaAnt) + (CostoEntrada * CantidadEntrada)) / (existenciaAnt + CantidadEntrada)
                End If
            ElseIf TipoMov.Trim = "S" Then
                ' Same zero guard for exits: taking out exactly the whole stock yields 0.
                If existenciaAnt - CantidadEntrada = 0 Then
                    costoPromedioNuevo = 0
                Else
                    ' Example: 10 units at 5.00 minus an exit of 4 valued at 5.00 gives (50 - 20)
                    ' / 6 = 5.00, so exiting at the current average keeps the average unchanged.
                    costoPromedioNuevo = ((costoPromAnt * existenciaAnt) - (CostoEntrada * CantidadEntrada)) / (existenciaAnt - CantidadEntrada)
                End If
            End If
            Return costoPromedioNuevo
        Catch ex As Exception

            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Sends one stock movement line to upAfectarInventario. Unlike most methods here it never
    ''' throws: any failure, including parameter or database errors, is turned into a False result
    ''' that callers must check.
    ''' </summary>
    Public Function AfectarInventario(ByVal folioMovimiento As String, ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, _
    ByVal fechaMovimiento As Date, ByVal codigoTipoMovimiento As TipoMovimiento, ByVal referencia As String, ByVal codigoRelacionado As String, _
    ByVal renglon As Short, ByVal cantidad As Double, ByVal costoMovimiento As Double, ByVal codigoUsuario As String) As Boolean
        Try
            With lcnConexion.Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "dbo.upAfectarInventario"
                .Parameters.Clear()
                With .Parameters

                    .Add("@folioMovimiento", SqlDbType.VarChar, 10).Value = folioMovimiento
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@fechaMovimiento", SqlDbType.DateTime).Value = fechaMovimiento
                    .Add("@codigoTipoMovimiento", SqlDbType.SmallInt).Value = codigoTipoMovimiento
                    .Add("@referencia", SqlDbType.VarChar, 10).Value = referencia
                    .Add("@codigoRelacionado", SqlDbType.VarChar, 13).Value = codigoRelacionado
                    .Add("@renglon", SqlDbType.SmallInt).Value = renglon
                    ' The quantity is sent as SmallMoney, so it travels with four decimal places
                    ' and that type's range.
                    .Add("@cantidad", SqlDbType.SmallMoney).Value = cantidad
                    .Add("@costoMovimiento", SqlDbType.Money).Value = costoMovimiento
                    .Add("@codigoUsuario", SqlDbType.Char, 5).Value = codigoUsuario

                End With
            End With
            lcnConexion.ExecSPNonQuery()
            Return True
        Catch ex As Exception

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sends a new cost for a product to upAfectaCosto; like AfectarInventario it reports failure
    ''' only by returning False.
    ''' </summary>
    Public Function AfectarCosto(ByVal codigoProducto As Integer, ByVal costo As Double) As Boolean
        Try
            With lcnConexion.Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = "dbo.upAfectaCosto"
                .Parameters.Clear()
                With .Parameters

                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@costo", SqlDbType.Money).Value = costo

                End With
            End With
            lcnConexion.ExecSPNonQuery()
            Return True
        Catch ex As Exception

            Return False
        End Try
    End Function
    ''' <summary>
    ''' Saves a whole stock adjustment: header, detail rows, inventory effects and optional lot
    ''' records. The method returns False as soon as a header, detail or inventory write fails, and
    ''' throws when the lot save fails or when any step raises an exception.
    ''' </summary>
    Public Function GuardaMovimientosDeInventario(ByVal codigoSucursal As Integer, ByVal codigoTipoMovimiento As TipoMovimiento, ByVal codigoUsuario As String, ByVal observaciones As String, ByVal dtProductos As InventariosDS.MovimientosInventarioDetDTDataTable, _
    Optional ByVal dtExistenciasLote As InventariosLoteDS.ExistenciasLoteDTDataTable = Nothing, Optional ByVal tipoMovLote As InventariosLote.uTipoMovimiento = InventariosLote.uTipoMovimiento.entrada) As Boolean

        Try
            Dim lFolios As New ModuloCatalogos.Folios(lcnConexion)
            Dim lMensaje As String = ""
            ' The system date and time from FechaActual is used for each inventory movement, while
            ' the header below is stamped with the local clock through Now.
            Dim lFechaSistema As Date = FechaActual(uTipoFecha.DiaHora)
            ' This local variable hides the class field of the same name, so prfolioMovimiento
            ' does not change. One folio numbers the adjustment header and detail, and a second
            ' folio numbers the inventory movements and lot records.
            Dim lFolioMovimiento As String = lFolios.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.Ajustes_de_Inventario)
            Dim lFolioMovInventario As String = lFolios.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.Movimientos_de_inventario)

            ' Not applies to the whole comparison, so the method stops with False unless afectarBD
            ' returns a value greater than zero.
            If Not afectarBD("invMovimientosInventarioCab", "upIMovimientosInventarioCab", " ", 0, "folioMovimiento", lFolioMovimiento, "codigoSucursal", codigoSucursal, "fechaMovimiento", Now, "codigoTipoMovimiento", codigoTipoMovimiento, "observaciones", observaciones) > 0 Then
                Return False
            End If
            For i As Integer = 0 To dtProductos.Rows.Count - 1
                With dtProductos(i)
                    If Not afectarBD("invMovimientosInventarioDet", "upIMovimientosInventarioDet", "", 0, "folioMovimiento", lFolioMovimiento, "codigoSucursal", codigoSucursal, "codigoProducto", .codigoProducto, "renglon", i + 1, "codigoRelacionado", .codigoRelacionado, "cantidad", .cantidad, "costoUnitario", .costoUnitario, "porcentajeTasaIva", 0) > 0 Then
                        Return False
                    End If
                    ' The adjustment folio goes in as the movement's reference, linking each
                    ' inventory line back to its header.
                    If Not AfectarInventario(lFolioMovInventario, .codigoProducto, codigoSucursal, lFechaSistema, codigoTipoMovimiento, lFolioMovimiento, .codigoRelacionado, i + 1, .cantidad, .costoUnitario, codigoUsuario) Then
                        Return False
                    End If
                End With
            Next
            ' Lots are saved only when a lot table is passed, after every product line has been
            ' written, and they use the inventory-movement folio.
            If Not dtExistenciasLote Is Nothing Then
                Dim ldtInventariosLote As New InventariosLote(lcnConexion)
                ldtInventariosLote.prDTinventariosLotes = dtExistenciasLote
                ' Guardar reports its reason through lMensaje. A non-empty message is thrown as it
                ' stands and an empty one gets a generic text; both are then wrapped by the outer
                ' Catch.
                If Not ldtInventariosLote.Guardar(False, tipoMovLote, lFolioMovInventario, lMensaje) Then
                    If lMensaje.Length > 0 Then
                        Throw New Exception(lMensaje)
                    Else
                        Throw New Exception("Error al tratar de guardar los movimientos de inventario lote")
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar el movimiento de inventario", ex)
        End Try
    End Function

    Public Function TraeDatosRpt(ByVal CodSucursal As Short, ByVal codigoDepartamento As Integer, _
 ByVal Periodo As String, ByVal FechaCorte As Date, ByRef Dt As InventariosDS.invReportesInventarioDTDataTable, ByVal opcion As ReportesInventario) As DataTable
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCinvReportesInventario"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = CodSucursal
                    .Add("@codigoDepartamento", SqlDbType.Int).Value = codigoDepartamento
                    .Add("@Periodo", SqlDbType.Char, 4).Value = Periodo
                    .Add("@FechaCorte", SqlDbType.DateTime).Value = FechaCorte
                    .Add("@UltimaFecha", SqlDbType.DateTime).Value = Now
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(Dt, False, SchemaType.Source, True)
            Return Dt
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try

    End Function

    ''' <summary>
    ''' Runs upRptMovimientos for a date range and branch into a cleared typed table and returns
    ''' True only when rows came back. Parameters are added before the command type and text are
    ''' set, which works because all of them are in place before execution.
    ''' </summary>
    Public Function Reportes(ByRef dt As InventariosDS.ReporteDTDataTable, ByVal FechaIni As Date, ByVal FechaFin As Date, ByVal Sucursal As Integer, ByVal Tipo As Short, ByVal Opcion As Short) As Boolean
        Dim SpParametros As SqlClient.SqlParameterCollection
        Try
            With lcnConexion.Command
                SpParametros = .Parameters
                SpParametros.Clear()
                SpParametros.Add("@FechaIni", SqlDbType.DateTime, 10).Value = FechaIni
                SpParametros.Add("@FechaFin", SqlDbType.DateTime, 10).Value = FechaFin
                SpParametros.Add("@Sucursal", SqlDbType.Int).Value = Sucursal
                SpParametros.Add("@Tipo", SqlDbType.SmallInt).Value = Tipo
                SpParametros.Add("@Opcion", SqlDbType.TinyInt).Value = Opcion

                .CommandType = CommandType.StoredProcedure
                .CommandText = "upRptMovimientos"
            End With
            dt.Clear()
            lcnConexion.ExecSPQuery(dt, True, SchemaType.Source, True)
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

    ''' <summary>
    ''' Calls the same upRptMovimientos procedure with the same parameters as Reportes, but fills
    ''' the adjustments table and passes False as the second ExecSPQuery argument.
    ''' </summary>
    Public Function ReporteAjustes(ByRef dt As InventariosDS.ReporteAjustesDTDataTable, ByVal FechaIni As Date, ByVal FechaFin As Date, ByVal Sucursal As Integer, ByVal Tipo As Short, ByVal Opcion As Short) As Boolean
        Dim SpParametros As SqlClient.SqlParameterCollection
        Try
            With lcnConexion.Command
                SpParametros = .Parameters
                SpParametros.Clear()
                SpParametros.Add("@FechaIni", SqlDbType.DateTime, 10).Value = FechaIni
                SpParametros.Add("@FechaFin", SqlDbType.DateTime, 10).Value = FechaFin
                SpParametros.Add("@Sucursal", SqlDbType.Int).Value = Sucursal
                SpParametros.Add("@Tipo", SqlDbType.SmallInt).Value = Tipo
                SpParametros.Add("@Opcion", SqlDbType.TinyInt).Value = Opcion

                .CommandType = CommandType.StoredProcedure
                .CommandText = "upRptMovimientos"
            End With
            ' Clearing first keeps rows from a previous run out of the result, so the row count
            ' reflects only this query.
            dt.Clear()
            lcnConexion.ExecSPQuery(dt, False, SchemaType.Source, True)
            If dt.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs upIActualizaPeriodo with no parameters. Clearing the collection matters because the
    ''' shared Command may still hold parameters from an earlier call.
    ''' </summary>
    Public Sub ActualizarPeriodo()
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .CommandText = "dbo.upIActualizaPeriodo"
                End With
                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to ConsultaKardexLote, which queries upCInvExistenciasLote with the dates cut to
    ''' whole days, and wraps any error. The existenciaInicial value is not among the parameters
    ''' that helper sends.
    ''' </summary>
    Public Sub TraerMovimientosInventarioLote(ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal periodo As String, ByVal existenciaInicial As Double, ByVal FechaIni As Date, ByVal FechaFin As Date, ByRef dtConsulta As InventariosDS.invKardexLotesDTDataTable, ByVal opcion As Integer)
        Try
            ConsultaKardexLote(codigoSucursal, codigoProducto, FechaIni, FechaFin, periodo, existenciaInicial, dtConsulta, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates to ConsultaExistenciaLote, which filters by lot number and expiry date through
    ''' upCinvExistenciaInicialLote, and wraps any error.
    ''' </summary>
    Public Sub TraerExistenciaInicialLote(ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal periodo As String, ByVal existenciaInicial As Double, ByVal FechaIni As Date, ByVal FechaCad As Date, ByVal numeroLote As String, ByRef dtConsulta As DataTable, ByVal opcion As Integer)
        Try
            ConsultaExistenciaLote(codigoSucursal, codigoProducto, FechaIni, FechaCad, periodo, existenciaInicial, numeroLote, dtConsulta, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' As with TraeDatosRpt, errors are passed to the caller wrapped in a new exception.
    ''' </summary>
    Public Function TraeDatosRptSinDesplazamiento(ByVal CodigoSucursal As Short, ByVal diasDesplazamiento As Integer, ByVal cantidadProductos As Integer, ByRef Dt As InventariosDS.ReporteProductosSinDesplazamientoDTDataTable, ByVal opcion As Integer) As DataTable
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCReporteProductosSinDesplazamiento"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@diasDesplazamiento", SqlDbType.Int).Value = diasDesplazamiento
                    .Add("@cantidadProductos", SqlDbType.Int).Value = cantidadProductos
                    .Add("@codigoSucursal", SqlDbType.Int).Value = CodigoSucursal
                    .Add("@opcion", SqlDbType.Int).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(Dt, False, SchemaType.Source, True)
            Return Dt
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try

    End Function

#Region "TraerDatos y ConsultaExistencias"

    ''' <summary>
    ''' Creates a new untyped DataTable on each call and fills it from upCInventarioProductos with
    ''' the schema taken from the source. Both dates are cut to midnight, so time-of-day parts of
    ''' the arguments never affect the range.
    ''' </summary>
    Private Function TraerDatos(ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal existencia As Double, ByVal opcion As TraeDatosInventario) As DataTable
        Try
            Dim ldt As New DataTable
            With lcnConexion.Command
                .CommandText = "dbo.upCInventarioProductos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@CodigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@fechaInicial", SqlDbType.DateTime).Value = fechaInicial.Date
                    .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal.Date
                    .Add("@existencia", SqlDbType.Money).Value = existencia
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(ldt, True, SchemaType.Source, True)
            Return ldt
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar inventario", ex)
        End Try
    End Function

    Private Sub ConsultaExistencias(ByVal consultar As uTipoConsulta, ByVal codigoProducto As Integer, ByVal codigoSucursal As Short, ByVal Periodo As String, ByRef dtExistencias As InventariosDS.ExistenciasDTDataTable, ByVal consulta As Consulta, ByVal opcion As Consulta)
        Try

            With lcnConexion.Command
                .CommandText = "dbo.upCinvExistencias"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoSucursal", SqlDbType.SmallInt).Value = codigoSucursal
                    .Add("@Periodo", SqlDbType.Char, 4).Value = Periodo
                    .Add("@tipoConsulta", SqlDbType.TinyInt).Value = consultar
                    .Add("@FechaInicial", SqlDbType.DateTime).Value = Date.Today
                    .Add("@FechaCorte", SqlDbType.DateTime).Value = Date.Today
                    .Add("@consulta", SqlDbType.TinyInt).Value = consulta
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With

            lcnConexion.ExecSPQuery(dtExistencias, True, SchemaType.Source, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Date-range overload: the period sent is the four-digit year of fechaInicial, and both dates
    ''' are passed with their time parts intact, unlike TraerDatos.
    ''' </summary>
    Private Sub ConsultaExistencias(ByVal consultar As uTipoConsulta, ByVal codigoProducto As Integer, ByVal codigoSucursal As Short, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByRef dtExistencias As DataTable, ByVal consulta As Consulta, ByVal opcion As Consulta)
        Try

            With lcnConexion.Command
                .CommandText = "dbo.upCinvExistencias"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoSucursal", SqlDbType.SmallInt).Value = codigoSucursal
                    .Add("@Periodo", SqlDbType.Char, 4).Value = CStr(fechaInicial.Year)
                    .Add("@tipoConsulta", SqlDbType.TinyInt).Value = consultar
                    .Add("@FechaInicial", SqlDbType.DateTime).Value = fechaInicial
                    .Add("@FechaCorte", SqlDbType.DateTime).Value = fechaFinal
                    .Add("@consulta", SqlDbType.TinyInt).Value = consulta
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtExistencias, True, SchemaType.Source, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Sub
#End Region

#Region "Inventarios por Lote"
    ''' <summary>
    ''' Runs upCInvExistenciasLote for a branch, product, period and whole-day date range into the
    ''' given table; existenciaInicial is received but not sent.
    ''' </summary>
    Private Sub ConsultaKardexLote(ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal FechaIni As Date, ByVal FechaFin As Date, ByVal periodo As String, ByRef existenciaInicial As Long, ByRef dtConsultaKardex As DataTable, ByVal opcion As Integer)
        Try

            With lcnConexion.Command
                .CommandText = "dbo.upCInvExistenciasLote"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@CodigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@periodo", SqlDbType.VarChar, 4).Value = periodo
                    .Add("@fechaInicial", SqlDbType.DateTime).Value = FechaIni.Date
                    .Add("@fechaFinal", SqlDbType.DateTime).Value = FechaFin.Date
                    .Add("@opcion", SqlDbType.Int).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtConsultaKardex, True, SchemaType.Source, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs upCinvExistenciaInicialLote. The expiry date is cut to midnight, but the start date
    ''' keeps its time part, so the time given in FechaIni reaches the procedure.
    ''' </summary>
    Private Sub ConsultaExistenciaLote(ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal FechaIni As Date, ByVal FechaCad As Date, ByVal periodo As String, ByRef existenciaInicial As Long, ByVal numeroLote As String, ByRef dtConsultaExis As DataTable, ByVal opcion As Integer)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCinvExistenciaInicialLote"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@CodigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@periodo", SqlDbType.VarChar, 4).Value = periodo
                    .Add("@fechaInicial", SqlDbType.DateTime).Value = FechaIni
                    .Add("@fechaCaducidad", SqlDbType.DateTime).Value = FechaCad.Date
                    .Add("@numeroLote", SqlDbType.VarChar, 50).Value = numeroLote
                    .Add("@opcion", SqlDbType.Int).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtConsultaExis, True, SchemaType.Source, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el dato.", ex)
        End Try
    End Sub
#End Region
#Region "Propiedades"
    ''' <summary>
    ''' Plain holder for a folio. Nothing in this class reads it, and GuardaMovimientosDeInventario
    ''' uses its own local folio instead of this value.
    ''' </summary>
    Public Property prfolioMovimiento() As String
        Get
            Try
                Return lFolioMovimiento
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                lFolioMovimiento = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
 
    ''' <summary>
    ''' Plain holder for a branch code; no method in this class reads it, since each query takes the
    ''' branch as an argument.
    ''' </summary>
    Public Property prcodigoSucursal() As Short
        Get
            Try
                Return lCodigoSucursal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Short)
            Try
                lCodigoSucursal = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Plain holder for a product code; the query and write methods here take the product as an
    ''' argument instead.
    ''' </summary>
    Public Property prcodigoProducto() As Integer
        Get
            Try
                Return lCodigoProducto
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Integer)
            Try
                lCodigoProducto = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Plain holder for a reference value that no method in this class reads.
    ''' </summary>
    Public Property prreferencia() As String
        Get
            Try
                Return lReferencia
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As String)
            Try
                lReferencia = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Plain holder for a movement date; GuardaMovimientosDeInventario takes its dates from Now and
    ''' FechaActual, not from this property.
    ''' </summary>
    Public Property prFechaMovtoGral() As Date
        Get
            Try
                Return lFechaMovtoGral
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Date)
            Try
                lFechaMovtoGral = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de escribir la propiedad.", ex)
            End Try
        End Set
    End Property
#End Region
End Class
