' Handles the electronic-services side of the point of sale: stored-procedure queries for catalogs
' and reconciliation data, writing reconciliation flat files, and sale, reversal and balance
' requests to several recharge and bill-payment providers. Query methods prepare the shared
' Command of the inherited connection lcnConexion and fill typed tables passed ByRef. The socket
' path builds a "{code:value;...}" string with addField and endMessage, frames it in sendMessage,
' reads the reply with recvMessage, and LDI_ObtieneRespuesta then extracts fields. The web-service
' path keeps request fields, responses, credentials, the last authorization and retry counters in
' instance fields, so one instance should process one sale at a time, and a reversal reuses what
' the sale left behind. Reversals run on a thread object that each request builder recreates.
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports System.Xml.Serialization

''' <summary>
''' Inherits lcnConexion from ProyectoBase.ClaseBase. Every query here reuses that one Command
''' object, setting its text and clearing its parameters before adding new ones, so a command must
''' be prepared and executed before another query is prepared on the same instance.
''' </summary>
Public Class ServiciosElectronicos 'REVISADA NO NECESITA SER LLENADA
    Inherits ProyectoBase.ClaseBase

    ''' <summary>
    ''' General configuration received in the constructor. Credentials, timeouts, URL, group, chain,
    ''' store, register and encryption key are read from it when each request is built, so a change
    ''' made to it takes effect on the next request. The file and web-service methods dereference it
    ''' and fail if it is Nothing.
    ''' </summary>
    Dim lClsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral
    Public fechaAux As Date
    Public MSG_HANDLE As MSG_BODY 'Variable que seria utilizada por la clases referente al proveedor de Pagatodo, por defecto havia quedado declarada, pero no tiene caso realizarla.
    ''' <summary>
    ''' Holds the value RegresaNumeroCuenta last returned; for a service code outside 1-4 that
    ''' method returns it unchanged, so the value from an earlier call on this instance can come
    ''' back.
    ''' </summary>
    Dim NumeroCuenta As String = ""
    ''' <summary>
    ''' Account number extracted from a long barcode reference in LDI_SolicitarAutorizacion and sent
    ''' as the data-value field of a bill payment.
    ''' </summary>
    Dim NumeroDeCuenta As String = ""

#Region "Propiedades"


    Public ReadOnly Property prInstr2() As String
        Get
            Return lInstr2
        End Get
    End Property

    Private lKey As String = ""
    ''' <summary>
    ''' Key used to encrypt extra payment fields flagged encriptado before an execute call. The
    ''' REFERENCIA field is encrypted with the configured key instead, and info responses are
    ''' decrypted with that configured key, so the two keys have to match for values to round-trip.
    ''' </summary>
    Public Property prKey() As String
        Get
            Return lKey
        End Get
        Set(ByVal Value As String)
            lKey = Value
        End Set
    End Property

    ''' <summary>
    ''' fnDataLogic_ObtieneRespuesta overwrites lUsuario and lContraseña from configuration at the
    ''' start of every sale, so values set through these properties last only until the next sale.
    ''' An empty user or password makes the request builders return False without calling the
    ''' service.
    ''' </summary>
    Public Property prUsuario() As String
        Get
            Return lUsuario
        End Get
        Set(ByVal Value As String)
            lUsuario = Value
        End Set
    End Property

    Public Property prConstraseña() As String
        Get
            Return lContraseña
        End Get
        Set(ByVal Value As String)
            lContraseña = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes lIDPos, but the IDPOS request field is filled from lPos, which comes from the
    ''' configured register code.
    ''' </summary>
    Public Property prIDPos() As Integer
        Get
            Return lIDPos
        End Get
        Set(ByVal Value As Integer)
            lIDPos = Value
        End Set
    End Property

    ''' <summary>
    ''' fnDataLogic_ObtieneRespuesta stores the transaction number here as text for each sale, and
    ''' both request builders send it as the TRANSACCION field, including during a reversal.
    ''' </summary>
    Public Property prTransaccion() As String
        Get
            Return lTransaccion
        End Get
        Set(ByVal Value As String)
            lTransaccion = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as text in lAuto and converted with CInt when read, so reading it while lAuto is
    ''' still "" raises InvalidCastException. This is a separate value from iAuto, which holds the
    ''' authorization returned by the service.
    ''' </summary>
    Public Property prAutorizacion() As Integer
        Get
            Return CInt(lAuto)
        End Get
        Set(ByVal Value As Integer)
            lAuto = CStr(Value)
        End Set
    End Property

    ''' <summary>
    ''' Filled by the web-service path: with the code from the first response field after a failed
    ''' sale, with 8 when no response arrived, or with the CODIGORESPUESTA field after a reversal
    ''' that the service accepted.
    ''' </summary>
    Public Property prCodigoRespuesta() As Integer
        Get
            Return lCodigoRespuesta
        End Get
        Set(ByVal Value As Integer)
            lCodigoRespuesta = Value
        End Set
    End Property

    ''' <summary>
    ''' Text that goes with prCodigoRespuesta. It is taken from the second response field, from the
    ''' CODIGORESPUESTADESCR field of a reversal, or set to the local timeout text.
    ''' </summary>
    Public Property prDescripcionRespuesta() As String
        Get
            Return lDescripcionRespuesta
        End Get
        Set(ByVal Value As String)
            lDescripcionRespuesta = Value
        End Set
    End Property

    ''' <summary>
    ''' Becomes True when a web-service request fails in a way that leads to a reversal. The
    ''' handlers that set it to False set it back to True straight away, so once True it stays True
    ''' on this instance.
    ''' </summary>
    Public ReadOnly Property prReverso() As Boolean
        Get
            Return lReverso
        End Get
    End Property

    Public Property prImporteComision() As Decimal
        Get
            Return lImporteComision
        End Get
        Set(ByVal Value As Decimal)
            lImporteComision = Value
        End Set
    End Property

    ''' <summary>
    ''' Provider fields for a bill payment. An info call replaces this table with the response
    ''' fields, decrypting those flagged encriptado. An execute call then sends every row except
    ''' REFERENCIA as an extra request field, encrypting flagged values with prKey. So the caller
    ''' edits values between the two calls.
    ''' </summary>
    Public Property prDtCamposRespuesta() As ServiciosDS.CamposRespuestaDTDataTable
        Get
            Return ldtCamposRespuesta
        End Get
        Set(ByVal Value As ServiciosDS.CamposRespuestaDTDataTable)
            ldtCamposRespuesta = Value
        End Set
    End Property

#End Region

#Region "Constructores"

    ''' <summary>
    ''' cn goes to the base class, which exposes it as lcnConexion for the queries. cnf is only
    ''' stored here and is read later.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        Try
            lClsConfiguracionGeneral = cnf
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto ventas.", ex)
        End Try
    End Sub

#End Region

#Region "Propiedades"

    ''' <summary>Propiedad para manejar el objeto URL</summary>
    ''' <remarks></remarks>
    Private lURL As String
    ''' <summary>
    ''' The URL, group, chain, store and timeout properties are overwritten from configuration at
    ''' the start of each fnDataLogic_ObtieneRespuesta call, so a value set before a sale does not
    ''' reach that sale's request.
    ''' </summary>
    Public Property prURL() As String
        Get
            Return lURL
        End Get
        Set(ByVal Value As String)
            lURL = Value
        End Set
    End Property

    Private lGrupo As Integer
    Public Property prGrupo() As Integer
        Get
            Return lGrupo
        End Get
        Set(ByVal Value As Integer)
            lGrupo = Value
        End Set
    End Property
    Private lCadena As Integer
    Public Property prCadena() As Integer
        Get
            Return lCadena
        End Get
        Set(ByVal Value As Integer)
            lCadena = Value
        End Set
    End Property
    Private lTienda As Integer
    Public Property prTienda() As Integer
        Get
            Return lTienda
        End Get
        Set(ByVal Value As Integer)
            lTienda = Value
        End Set
    End Property

    Private lTimeOut As Integer
    ''' <summary>
    ''' Seconds. The builders multiply it by 1000 for the proxy's millisecond Timeout, so 30 becomes
    ''' 30000.
    ''' </summary>
    Public Property prTimeOut() As Integer
        Get
            Return lTimeOut
        End Get
        Set(ByVal Value As Integer)
            lTimeOut = Value
        End Set
    End Property

#End Region

#Region "Constantes"

    Public Const MSG_ALLOC_INIT As Integer = 1
    Public Const MSG_ALLOC_INCR As Integer = 2
    Public Const SOCK_RCVTIMEOUT As Integer = 3
    Public Const SOCK_SNDTIMEOUT As Integer = 4
    Public Const LOGFILE_PATH As Integer = 5
    Public Const LOWFIRSTBYTEORDER As Integer = 6

    Public Const OpenLogFileError As Integer = -1001
    Public Const NoMoreMemory As Integer = -1002
    Public Const InvalidFldCode As Integer = -1003
    Public Const InvalidCharInFld As Integer = -1004
    Public Const MsgEnded As Integer = -1005
    Public Const InvalidParameter As Integer = -1006
    Public Const MsgNotEnded As Integer = -1007
    Public Const BuffSizeNotEnough As Integer = -1008
    Public Const FldCodeNotFound As Integer = -1009

    Public Const BufferLength As Integer = 2048

    Dim msgAllocInit = 256
    Dim msgAllocIncr = 128
    Dim recvTimeout = 30000
    Dim sendTimeout = 30000
    Dim logfilePath = DBNull.Value
    Dim LowFirst = True
    Dim lastError As Integer = 0

#End Region

#Region "Metodos Para Recargas Electrónicas Por Internet Pagatodo"


    Public Structure MSG_BODY
        Private msgHead As String
        Private msg As String
        Private size As Long
        Private msgLen As Long
        Private control As Integer
        Private ended As Boolean
    End Structure

#End Region

#Region "Funciones de LDI"
    ''' <summary>
    ''' These fill wrappers pass their arguments to private helpers that run
    ''' dbo.upCServiciosElectronicos, where opcion selects the result set. opcion arrives as Short
    ''' and is narrowed to the helpers' Byte parameter, so a value outside 0-255 raises an overflow
    ''' that is wrapped here as a query error.
    ''' </summary>
    Public Sub FillDataListadoTelefonicas(ByVal codigoServicioElectronico As Integer, ByVal telefonica As Integer, ByVal proveedor As Integer, ByRef dtServicios As ServiciosDS.telefonicasDTDataTable, ByVal opcion As Short)
        Try
            TraeListaTelefonicas(codigoServicioElectronico, telefonica, proveedor, dtServicios, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las telefonicas", ex)
        End Try
    End Sub
    Public Sub FillDataDetalleTelefonica(ByVal codigoServicioElectronico As Integer, ByVal telefonica As Integer, ByVal proveedor As Integer, ByRef dtServicios As ServiciosDS.detalleTelefonicaDTDataTable, ByVal opcion As Short)
        Try
            TraeDetalleTelefonica(codigoServicioElectronico, telefonica, proveedor, dtServicios, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las telefonicas", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the neighbouring wrappers, it catches and discards any error, so a failed query
    ''' leaves dtServicios as it was and the caller receives no exception.
    ''' </summary>
    Public Sub FillDataListadoServicios(ByVal codigoServicioElectronico As Integer, ByRef dtServicios As ServiciosDS.serviciosDTDataTable, ByVal opcion As Short)

        Try
            TraeListaServicios(codigoServicioElectronico, dtServicios, opcion)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub FillDataDetalleRemesas(ByVal codigoServicioElectronico As Integer, ByVal telefonica As Integer, ByVal proveedor As Integer, ByRef dtRemesas As ServiciosDS.remesasDTDataTable, ByVal opcion As Short)
        Try
            TraeDetalleRemesas(codigoServicioElectronico, telefonica, proveedor, dtRemesas, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las telefonicas", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fixed opcion 4 with telefonica and proveedor 0 reads the data of one service. The result is
    ''' True when at least one row came back and False for an empty result; query errors are thrown,
    ''' not returned as False.
    ''' </summary>
    Public Function FillData(ByVal codigoServicioElectronico As Integer, ByRef dtServicios As ServiciosDS.ServiciosElectronicosDTDataTable) As Boolean
        Try
            traeDatos(codigoServicioElectronico, 0, 0, dtServicios, 4)
            Return dtServicios.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar un servicio eletrónico", ex)
        End Try
    End Function

    ''' <summary>
    ''' proveedor is fixed at 1 and the full date-time is sent, while the other two reconciliation
    ''' loaders send only the date part. The rethrow uses ex.ToString as its message, so the
    ''' original stack trace is kept in the text.
    ''' </summary>
    Public Sub ConciliacionPagatodo(ByVal fecha As DateTime, ByRef dtConciliacion As ServiciosDS.conciliacionDTDataTable, ByVal opcion As Integer)
        Try
            TraeInformacionConciliacion(fecha, dtConciliacion, 1, opcion)
        Catch ex As Exception
            Throw New Exception(ex.ToString, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a header, one detail line per row and a trailer, creating or overwriting rutaArchivo.
    ''' Fields are joined with no separators, so each row value must already have its fixed width.
    ''' Only Importe is padded here. importe is written exactly as passed and is not compared with
    ''' the rows.
    ''' </summary>
    Public Function CrearArchivoConciliacion(ByVal fecha As DateTime, ByVal importe As String, ByVal rutaArchivo As String, ByVal dtConciliacion As ServiciosDS.conciliacionDTDataTable) As Boolean
        Try
            Dim tipoRegistro As String
            Dim anio As String
            Dim mes As String
            Dim dia As String
            Dim hora As String
            Dim minutos As String
            Dim segundos As String
            Dim linea As String
            Dim oStream As StreamWriter
            Dim numRegistros As String
            Dim rwConciliacion As ServiciosDS.conciliacionDTRow
            Dim numRegsitrosAux As String

            tipoRegistro = "0001"

            ' Keeps the last two digits of the four-digit year, which makes the header year two
            ' characters long.
            anio = fecha.Year.ToString.Substring(2, 2)
            ' PadLeft makes every date and time part two digits, so month 7 becomes "07" and the
            ' header below is always "H" plus 12 digits.
            mes = fecha.Month.ToString.PadLeft(2, "0")
            dia = fecha.Day.ToString.PadLeft(2, "0")

            hora = fecha.Hour.ToString.PadLeft(2, "0")
            minutos = fecha.Minute.ToString.PadLeft(2, "0")
            segundos = fecha.Second.ToString.PadLeft(2, "0")


            ' StreamWriter(path) creates or truncates the file and writes UTF-8. The inner Finally
            ' closes it even if a row fails, which leaves a partial file, and the outer Catch then
            ' wraps the error.
            oStream = New StreamWriter(rutaArchivo)
            Try

            linea = "H" & anio & mes & dia & hora & minutos & segundos
            oStream.WriteLine(linea)

            For Each rwConciliacion In dtConciliacion

                ' Fixed field order, with the record type "0001" between hora and NumeroTienda.
                ' Importe 125 is padded to "000000125". A DBNull in any typed column makes its
                ' generated accessor throw StrongTypingException and stops the file at that row.
                linea = rwConciliacion.fecha & rwConciliacion.hora & tipoRegistro & rwConciliacion.NumeroTienda & rwConciliacion.NumeroTerminal & rwConciliacion.NumeroTransaccion & rwConciliacion.CodigoProducto & rwConciliacion.Importe.ToString.PadLeft(9, "0") & rwConciliacion.NumeroReferencia & rwConciliacion.NumeroConfirmacion & rwConciliacion.NumeroTransaccionPagatodo & rwConciliacion.NumeroClientePagatodo & rwConciliacion.NumeroFolio
                oStream.WriteLine(linea)

            Next

            ' The row count is converted to text and padded to ten digits, so 37 rows gives
            ' "0000000037". The trailer is then "T" followed by the count and importe.
            numRegsitrosAux = dtConciliacion.Rows.Count
            numRegistros = numRegsitrosAux.ToString.PadLeft(10, "0")

            linea = "T" & numRegistros & importe
            oStream.WriteLine(linea)

            oStream.Flush()
            Finally
            oStream.Close()
            End Try

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de crear el archivo de conciliación Pagatodo", ex)
        End Try
    End Function

    ''' <summary>
    ''' Like the other reconciliation loaders, it rethrows with ex.ToString as its message so the
    ''' inner details appear in the text.
    ''' </summary>
    Public Sub ConciliacionDatalogic(ByVal fecha As DateTime, ByRef dtConciliacion As ServiciosDS.ConciliacionDatalogicDTDataTable, ByVal proveedor As Integer, ByVal opcion As Integer)
        Try
            TraeInformacionConciliacionDatalogic(fecha, dtConciliacion, proveedor, opcion)
        Catch ex As Exception
            Throw New Exception(ex.ToString, ex)
        End Try
    End Sub

    Public Sub Conciliacion3VDigitalServyTAE(ByVal fecha As DateTime, ByRef dtConciliacion As ServiciosDS.Conciliacion3VServyTAEDataTable, ByVal proveedor As Integer, ByVal opcion As Integer)
        Try
            TraeInformacionConciliacion3VDigitalServyTAE(fecha, dtConciliacion, proveedor, opcion)
        Catch ex As Exception
            Throw New Exception(ex.ToString, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a pipe-separated file: "HDR|" plus yyyyMMdd, then one line per row with a running
    ''' number, then "TRL|count|importe". It reads configuration for the establishment block, so the
    ''' general configuration must be set. The file is created or truncated, and a partial file
    ''' stays behind if a row fails.
    ''' </summary>
    Public Function CrearArchivoConciliacionDatalogic(ByVal fecha As DateTime, ByVal importe As String, ByVal rutaArchivo As String, ByVal dtConciliacionDatalogic As ServiciosDS.ConciliacionDatalogicDTDataTable) As Boolean
        Try
            Dim anio As String
            Dim mes As String
            Dim dia As String
            Dim linea As String

            Dim numerador As Integer
            Dim oStream As StreamWriter
            Dim numRegistros As String
            Dim rwConciliacionDatalogic As ServiciosDS.ConciliacionDatalogicDTRow

            Dim idGrupo, idCadena, idTienda, idCaja, segmentoEstablecimiento As String
            numerador = 1

            idGrupo = lClsConfiguracionGeneral.prGrupoDatalogic.ToString.PadLeft(4, "0")
            idCadena = lClsConfiguracionGeneral.prCadenaDatalogic.ToString.PadLeft(5, "0")
            idTienda = lClsConfiguracionGeneral.prTiendaDatalogic.ToString.PadLeft(5, "0")
            idCaja = lClsConfiguracionGeneral.prCodigoCaja.ToString.PadLeft(4, "0")
            ' The same block goes on every row: group padded to 4, chain to 5, store to 5 and
            ' register to 4, ending in a pipe. Group 12, chain 7, store 3 and register 2 give
            ' "001200007000030002|".
            segmentoEstablecimiento = idGrupo & idCadena & idTienda & idCaja & "|"

            ' The full four-digit year goes into this header, unlike the two-digit year in the
            ' first reconciliation file.
            anio = fecha.Year
            mes = fecha.Month.ToString.PadLeft(2, "0")
            dia = fecha.Day.ToString.PadLeft(2, "0")

            oStream = New StreamWriter(rutaArchivo)
            Try

            linea = "HDR|" & anio & mes & dia
            oStream.WriteLine(linea)


            For Each rwConciliacionDatalogic In dtConciliacionDatalogic

                ' Indicador is followed directly by the counter, which starts at 1 and is not
                ' padded, so the lines widen from row 10 on. Fecha through Importe are joined with
                ' no separator; Comision, the establishment block and Transaccion follow, split by
                ' pipes.
                linea = rwConciliacionDatalogic.Indicador.ToString & numerador.ToString & "|" & rwConciliacionDatalogic.Fecha & rwConciliacionDatalogic.Hora & rwConciliacionDatalogic.CodigoProducto & rwConciliacionDatalogic.NumeroAutorizacion & rwConciliacionDatalogic.Referencia & rwConciliacionDatalogic.Importe & "|" & rwConciliacionDatalogic.Comision & "|" & segmentoEstablecimiento & rwConciliacionDatalogic.Transaccion
                oStream.WriteLine(linea)
                numerador = numerador + 1
            Next

            ' The count and the importe text are not padded, so 3 rows with importe "450.00" give
            ' "TRL|3|450.00".
            numRegistros = dtConciliacionDatalogic.Rows.Count
            linea = "TRL|" & numRegistros & "|" & importe.ToString
            oStream.WriteLine(linea)

            oStream.Flush()
            Finally
            oStream.Close()
            End Try

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de crear el archivo de conciliación de Datalogic", ex)
        End Try
    End Function

    ''' <summary>
    ''' Writes "HDR" plus yyyyMMdd, then one "REG" line per row and no trailer. It creates or
    ''' truncates the file and leaves a partial file if a row fails. Its error message is the same
    ''' one the first reconciliation file uses.
    ''' </summary>
    Public Function CrearArchivoConciliacion3VyServyTAE(ByVal fecha As DateTime, ByVal rutaArchivo As String, ByVal dtConciliacion As ServiciosDS.Conciliacion3VServyTAEDataTable) As Boolean
        Try
            Dim anio As String
            Dim mes As String
            Dim dia As String
            Dim hora As String
            Dim minutos As String
            Dim segundos As String
            Dim linea As String
            Dim oStream As StreamWriter
            Dim rwConciliacion As ServiciosDS.Conciliacion3VServyTAERow

            anio = fecha.Year
            mes = fecha.Month.ToString.PadLeft(2, "0")
            dia = fecha.Day.ToString.PadLeft(2, "0")
            hora = fecha.Hour.ToString.PadLeft(2, "0")
            minutos = fecha.Minute.ToString.PadLeft(2, "0")
            segundos = fecha.Second.ToString.PadLeft(2, "0")

            oStream = New StreamWriter(rutaArchivo)
            Try

            linea = "HDR" & anio & mes & dia
            oStream.WriteLine(linea)

            For Each rwConciliacion In dtConciliacion

                ' Folio is padded to 15 digits, the authorization to 16 and the amount to 6, so
                ' folio 123 becomes "000000000000123". PadLeft never shortens a value, so a longer
                ' folio or authorization pushes every later field to the right.
                linea = "REG" & rwConciliacion.folioVenta.ToString.PadLeft(15, "0") & rwConciliacion.fecha & rwConciliacion.hora & rwConciliacion.noAuto.ToString.PadLeft(16, "0") & rwConciliacion.telefono & rwConciliacion.carrier & rwConciliacion.monto.ToString.PadLeft(6, "0")
                oStream.WriteLine(linea)
            Next

            oStream.Flush()
            Finally
            oStream.Close()
            End Try

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de crear el archivo de conciliación Pagatodo", ex)
        End Try
    End Function

    ''' <summary>
    ''' The private query helpers below share one pattern: set the procedure name and type on the
    ''' inherited Command, clear the previous call's parameters, add this call's, then ExecSPQuery
    ''' fills the table passed ByRef. Without the Clear, the earlier parameters would be sent again
    ''' next to the new ones.
    ''' </summary>
    Private Sub TraeListaTelefonicas(ByVal codigoServicioElectronico As Integer, ByVal telefonica As Integer, ByVal proveedor As Integer, ByRef dtServicios As ServiciosDS.telefonicasDTDataTable, ByVal Opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCServiciosElectronicos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoServicioElectronico", SqlDbType.Int).Value = codigoServicioElectronico
                    .Add("@telefonica", SqlDbType.Int).Value = telefonica
                    .Add("@proveedor", SqlDbType.Int).Value = proveedor
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtServicios, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las telefonicas", ex)
        End Try
    End Sub
    Private Sub TraeDetalleTelefonica(ByVal codigoServicioElectronico As Integer, ByVal telefonica As Integer, ByVal proveedor As Integer, ByRef dtServicios As ServiciosDS.detalleTelefonicaDTDataTable, ByVal Opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCServiciosElectronicos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoServicioElectronico", SqlDbType.Int).Value = codigoServicioElectronico
                    .Add("@telefonica", SqlDbType.Int).Value = telefonica
                    .Add("@proveedor", SqlDbType.Int).Value = proveedor
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtServicios, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las telefonicas", ex)
        End Try
    End Sub
    ''' <summary>
    ''' telefonica and proveedor are sent as 0 here, so only the service code and opcion narrow the
    ''' service list.
    ''' </summary>
    Private Sub TraeListaServicios(ByVal codigoServicioElectronico As Integer, ByRef dtServicios As ServiciosDS.serviciosDTDataTable, ByVal Opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCServiciosElectronicos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoServicioElectronico", SqlDbType.Int).Value = codigoServicioElectronico
                    .Add("@telefonica", SqlDbType.Int).Value = 0
                    .Add("@proveedor", SqlDbType.Int).Value = 0
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtServicios, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de servicios electrónicos", ex)
        End Try
    End Sub
    Private Sub TraeDetalleRemesas(ByVal codigoServicioElectronico As Integer, ByVal telefonica As Integer, ByVal proveedor As Integer, ByRef dtRemesas As ServiciosDS.remesasDTDataTable, ByVal Opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCServiciosElectronicos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoServicioElectronico", SqlDbType.Int).Value = codigoServicioElectronico
                    .Add("@telefonica", SqlDbType.Int).Value = telefonica
                    .Add("@proveedor", SqlDbType.Int).Value = proveedor
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtRemesas, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las telefonicas", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Takes a plain DataTable so FillData can pass its typed ServiciosElectronicosDT table.
    ''' Otherwise it sends the same four parameters as the other helpers.
    ''' </summary>
    Private Sub traeDatos(ByVal codigoServicioElectronico As Integer, ByVal telefonica As Integer, ByVal proveedor As Integer, ByRef dtServiciosElectronicos As DataTable, ByVal opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCServiciosElectronicos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoServicioElectronico", SqlDbType.Int).Value = codigoServicioElectronico
                    .Add("@telefonica", SqlDbType.Int).Value = telefonica
                    .Add("@proveedor", SqlDbType.Int).Value = proveedor
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtServiciosElectronicos, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de servicios electrónicos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends fecha with its time of day. The two helpers below send fecha.Date instead, so the time
    ''' part does not reach the procedure there.
    ''' </summary>
    Private Sub TraeInformacionConciliacion(ByVal fecha As DateTime, ByRef dtConciliacion As ServiciosDS.conciliacionDTDataTable, ByVal proveedor As Integer, ByVal Opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCConciliacion"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@fecha", SqlDbType.DateTime).Value = fecha
                    .Add("@proveedor", SqlDbType.Int).Value = proveedor
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtConciliacion, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las telefonicas", ex)
        End Try
    End Sub
    Private Sub TraeInformacionConciliacionDatalogic(ByVal fecha As DateTime, ByRef dtConciliacion As ServiciosDS.ConciliacionDatalogicDTDataTable, ByVal proveedor As Integer, ByVal Opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCConciliacion"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    ' fecha.Date sets the time to midnight, so any moment of a day produces the
                    ' same parameter.
                    .Add("@fecha", SqlDbType.DateTime).Value = fecha.Date
                    .Add("@proveedor", SqlDbType.Int).Value = proveedor
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtConciliacion, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las telefonicas", ex)
        End Try
    End Sub

    Private Sub TraeInformacionConciliacion3VDigitalServyTAE(ByVal fecha As DateTime, ByRef dtConciliacion As ServiciosDS.Conciliacion3VServyTAEDataTable, ByVal proveedor As Integer, ByVal Opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCConciliacion"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@fecha", SqlDbType.DateTime).Value = fecha.Date
                    .Add("@proveedor", SqlDbType.Int).Value = proveedor
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtConciliacion, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las telefonicas", ex)
        End Try
    End Sub

    Private Function getField(ByVal msgMensaje As String, ByVal codigoMensaje As LDI_FieldsID) As String
        Try
            Dim codigoParametro() As String
            Dim mensajeAux() As String
            Dim mensaje As String
            mensaje = msgMensaje.Substring(1, msgMensaje.Length - 3)
            mensajeAux = mensaje.Split(";")

            For x As Integer = 0 To mensajeAux.Length - 1
                codigoParametro = mensajeAux(x).Split(":")
                If codigoParametro.Length = 2 Then
                    If codigoParametro(0).ToString = codigoMensaje.ToString Then
                        Return codigoParametro(1).ToString
                    End If
                Else
                    Return ""
                End If
            Next
            Return ""
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener un elemento", ex)
        End Try
    End Function

    ''' <summary>
    ''' A single Read call takes whatever bytes have arrived, up to ReceiveBufferSize, and only that
    ''' chunk is decoded. The array is declared with ReceiveBufferSize as its upper bound, so it
    ''' holds one byte more than can be read.
    ''' </summary>
    Private Sub recvMessage(ByVal socket As Net.Sockets.TcpClient, ByRef mensaje As String)
        Try
            Dim NS As Net.Sockets.NetworkStream 'make the stream
            NS = socket.GetStream 'get the stream from the socket
            Dim letra As String
            letra = ""
            Dim bufferIn(socket.ReceiveBufferSize) As Byte
            Dim byteFound As Integer = 0
            NS.Read(bufferIn, 0, socket.ReceiveBufferSize)

            ' bufferIn(i).ToString is the byte's decimal text, so comparing it with "125" is a
            ' numeric match on that byte value. The first match ends the scan.
            For i As Integer = 6 To bufferIn.Length - 1
                If bufferIn(i).ToString = "125" Then
                    byteFound = i
                    Exit For
                End If
            Next

            ' Decoding starts at 6 to skip the length and version header that sendMessage also
            ' writes. With no "}" in the buffer, byteFound stays 0, the count is negative and GetChars
            ' throws.
            Dim arrChars() As Char = System.Text.Encoding.ASCII.GetChars(bufferIn, 6, byteFound - 5)

            ' The decoded text runs from index 6 through the matched byte. A match at index 20
            ' gives a count of 15, covering indices 6 to 20. The characters are then appended one
            ' by one into the ByRef result.
            For Indice As Integer = 0 To arrChars.Length - 1
                letra = letra & arrChars(Indice)
            Next
            mensaje = letra
        Catch ex As Exception
            Throw New Exception("Error al tratar de recibir el mensaje", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a frame of four length bytes, two version bytes (0 then 1) and the ASCII-encoded
    ''' body, then sends it with one Write. Characters outside ASCII, such as accented letters, are
    ''' encoded as "?".
    ''' </summary>
    Private Sub sendMessage(ByVal socket As Net.Sockets.TcpClient, ByVal mensaje As String)
        Try
            Dim bufferOut, HeaderLength, HeaderVersion, MessageLength As Byte() 'Declare an array of byte to hold the message
            Dim indexBuff As Integer = 0
            ' Only the last of the four bytes carries the length; the first three are 0. A
            ' 40-character message gets the header 0,0,0,40. CByte raises OverflowException for
            ' more than 255 characters, and that ends up as the wrapped send error.
            HeaderLength = {&H0, &H0, &H0, CByte(mensaje.Length)}
            HeaderVersion = {&H0, &H1}
            MessageLength = System.Text.Encoding.ASCII.GetBytes(mensaje)
            ' The upper bound is total size minus 1, so the buffer holds exactly 6 header bytes
            ' plus the body. The three loops copy header, version and body in that order, with
            ' indexBuff as the running write position.
            ReDim bufferOut(HeaderLength.Length + HeaderVersion.Length + MessageLength.Length - 1)
            For i As Integer = 0 To HeaderLength.Length - 1
                bufferOut(indexBuff) = HeaderLength(i)
                indexBuff = indexBuff + 1
            Next
            For i As Integer = 0 To HeaderVersion.Length - 1
                bufferOut(indexBuff) = HeaderVersion(i)
                indexBuff = indexBuff + 1
            Next
            For i As Integer = 0 To MessageLength.Length - 1
                bufferOut(indexBuff) = MessageLength(i)
                indexBuff = indexBuff + 1
            Next
            Dim NS As Net.Sockets.NetworkStream 'make the stream
            NS = socket.GetStream 'get the stream from the socket
            NS.Write(bufferOut, 0, bufferOut.Length) 'write the contents of bufferOut to the socket
        Catch ex As Exception
            Throw New Exception("Error al tratar de mandar el mensaje", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The closing brace is what makes the message final: addField refuses any further field once
    ''' "}" is present. So endMessage must come after the last addField and before sendMessage.
    ''' </summary>
    Private Sub endMessage(ByRef mensaje As String)
        Try
            mensaje = mensaje & "}"
        Catch ex As Exception
            Throw New Exception("Error al tratar de cerrar el mensaje", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the request in the ByRef string. The first field opens with "{" and later ones follow
    ''' a ";", each written as code:value. Starting from "", adding code 161 with "5" and then code
    ''' 1 with "12" gives "{161:5;1:12". A value containing "}" makes the next addField fail as if
    ''' the message were closed.
    ''' </summary>
    Private Sub addField(ByRef mensaje As String, ByVal codigoDato As Long, ByVal contenido As String)
        Try
            If codigoDato <= 0 Then
                Throw New Exception("Error dato invalido")
            End If
            If mensaje.IndexOf("}") > -1 Then
                Throw New Exception("Ya estaba cerrado el mensaje")
            End If

            If mensaje.Length = 0 Then
                mensaje = mensaje & "{"
            Else
                mensaje = mensaje & ";"
            End If
            mensaje = mensaje & codigoDato.ToString
            mensaje = mensaje & ":"
            mensaje = mensaje & contenido.ToString
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un campo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Connects synchronously and returns the open client for the caller to send, receive and
    ''' close. A refused connection, an unknown host, or a stream that cannot both read and write is
    ''' raised as one wrapped error.
    ''' </summary>
    Private Function openSocket(ByVal servidor As String, ByVal puerto As Integer, ByRef codigoError As Integer) As Net.Sockets.TcpClient
        Try
            Dim OutClient As New Net.Sockets.TcpClient 'Declares a new TCPClient
            OutClient.Connect(servidor, puerto) 'Connect to the server with the default receive port
            Dim NS As Net.Sockets.NetworkStream 'Declares a new Networkstream to handle the socket
            NS = OutClient.GetStream 'Gets the stream object from the Outclient and Lets the Networkstream control the connection
            If NS.CanWrite = True And NS.CanRead = True Then 'NS can do what it wants so make sure you can either way
                Return OutClient
            Else
                Throw New Exception("No se pudo abrir el socket")
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de abrir el socket", ex)
        End Try
    End Function
#End Region

#Region "PagaTodo"

    ''' <summary>
    ''' Builds one request from the common fields (company, store, register, timestamp, type,
    ''' subtype), adds the block that matches the transaction type, puts the numeric ticket last,
    ''' then sends and reads the reply on the same connection. Results come back through
    ''' msg_Resp_Handle as raw text, and LDI_ObtieneRespuesta reads fields out of it.
    ''' </summary>
    Public Function LDI_SolicitarAutorizacion(ByVal host As String, ByVal port As Integer, ByVal empresa As String, ByVal tienda As String, ByVal caja As String, ByVal tipoTransaccion As LDI_trxType, ByVal subTipoTransaccion As LDI_Telefonicas_TrxSubType, ByVal importe As Double, ByVal folioTicket As String, ByVal producto As String, ByRef msg_Req_Handle As String, ByRef msg_Resp_Handle As String, ByVal numTelefono As String, ByVal referenciaEmisor As String, ByVal codigoAutorizacionAbono As String, ByVal numeroTarjeta As String, ByVal codigoSeguridadTarjeta As String, ByVal numeroAfiliacionBancaria As String, ByVal numeroColumnasTicket As Short, ByVal imprimirVoucherEnPinPad As Boolean) As Integer
        Dim codigoError As Integer
        Dim folioTicketNum As String
        Try
            codigoError = 0
            ' The connection is opened before any field is built, so a connection failure is
            ' raised before the message exists.
            Dim socket As Net.Sockets.TcpClient = openSocket(host, port, codigoError)
            ' The Finally closes the socket on every path once connected, including a throw while
            ' building fields or waiting for the reply.
            Try
            msg_Req_Handle = ""
            addField(msg_Req_Handle, LDI_FieldsID.EmpresaFieldId, empresa)
            addField(msg_Req_Handle, LDI_FieldsID.OriginatorFieldId, tienda)
            addField(msg_Req_Handle, LDI_FieldsID.NodeFieldId, caja)
            ' FechaActual comes from the base class. The parts are padded into yyyyMMddHHmmss, 14
            ' digits, with a time of 09:05:03 ending in "090503".
            Dim fechaSistema As Date = FechaActual(uTipoFecha.FechaHora)
            Dim fechaFormateada As String = ""
            fechaFormateada = fechaFormateada & fechaSistema.Year.ToString.PadLeft(4, "0")
            fechaFormateada = fechaFormateada & fechaSistema.Month.ToString.PadLeft(2, "0")
            fechaFormateada = fechaFormateada & fechaSistema.Day.ToString.PadLeft(2, "0")
            fechaFormateada = fechaFormateada & fechaSistema.Hour.ToString.PadLeft(2, "0")
            fechaFormateada = fechaFormateada & fechaSistema.Minute.ToString.PadLeft(2, "0")
            fechaFormateada = fechaFormateada & fechaSistema.Second.ToString.PadLeft(2, "0")
            addField(msg_Req_Handle, LDI_FieldsID.DateTimeFieldId, fechaFormateada)
            ' The enum values reach addField's String parameter through implicit conversion, which
            ' gives their numeric text, so Telcel_Recarga is sent as "96".
            addField(msg_Req_Handle, LDI_FieldsID.TrxTypeFieldId, tipoTransaccion)
            addField(msg_Req_Handle, LDI_FieldsID.TrxSubTypeFieldId, subTipoTransaccion)

            If tipoTransaccion = LDI_trxType.Iusacell_Unefon_Reverso Or tipoTransaccion = LDI_trxType.Movistar_Reverso Or tipoTransaccion = LDI_trxType.Venta_Tarjeta Then
                addField(msg_Req_Handle, LDI_FieldsID.TrxSubTypeFieldId, 0)
            End If

            ' Recharge block. The amount is sent in hundredths with no separator: 50 formats as
            ' "50.00" and goes as "5000", and 0.5 formats as ".50" and goes as "50". A
            ' ticket-voucher request and the column count follow, plus a fixed internal-server
            ' value for Telcel_Recarga.
            If tipoTransaccion = LDI_trxType.Iusacell_Unefon_Recarga Or tipoTransaccion = LDI_trxType.Iusacell_Unefon_Recarga Or tipoTransaccion = LDI_trxType.Movistar_Recarga Or tipoTransaccion = LDI_trxType.Telcel_Recarga Or tipoTransaccion = LDI_trxType.Nextel_Recarga Then
                addField(msg_Req_Handle, LDI_FieldsID.PhoneNumberFieldId, numTelefono)
                Dim importeUnidades As String = Format(importe, "####.00")
                importeUnidades = importeUnidades.Replace(".", "")
                addField(msg_Req_Handle, LDI_FieldsID.AmountFieldId, importeUnidades)
                addField(msg_Req_Handle, LDI_FieldsID.SolicitarTicketVoucher, "S")
                addField(msg_Req_Handle, LDI_FieldsID.NumeroColumnasTicket, numeroColumnasTicket)
                If tipoTransaccion = LDI_trxType.Telcel_Recarga Then
                    addField(msg_Req_Handle, LDI_FieldsID.ServidorInternoLDI, "30001")
                End If
            End If

            ' Reversal block: the ticket, phone, amount and the authorization of the original sale
            ' identify what is reversed. The amount here goes through Double-to-String, so 50 is
            ' sent as "50" and 12.5 as "12.5".
            If tipoTransaccion = LDI_trxType.Iusacell_Unefon_Reverso Or tipoTransaccion = LDI_trxType.Movistar_Reverso Or tipoTransaccion = LDI_trxType.Telcel_Reverso Then
                addField(msg_Req_Handle, LDI_FieldsID.TicketFieldId, folioTicket)
                addField(msg_Req_Handle, LDI_FieldsID.PhoneNumberFieldId, numTelefono)
                addField(msg_Req_Handle, LDI_FieldsID.AmountFieldId, importe)
                addField(msg_Req_Handle, LDI_FieldsID.SeliaAuthorizationCodeId, codigoAutorizacionAbono)
            End If

            If tipoTransaccion = LDI_trxType.Pago_Servicios Or tipoTransaccion = LDI_Servicios_trxType.CFE Then
                addField(msg_Req_Handle, LDI_FieldsID.TrxSubTypeFieldId, subTipoTransaccion)
                Dim importeLDI As String

                importeLDI = Format(importe, "###,###.00")
                Dim importes() As String
                importes = importeLDI.Split(".")
                Dim importeEntero As String
                importeEntero = Integer.Parse(Convert.ToDouble(importes(0)).ToString)

                importeLDI = importeEntero & "." & importes(1)
                addField(msg_Req_Handle, LDI_FieldsID.AmountFieldId, importeLDI)

                ' A trimmed reference longer than 30 characters is treated as a full barcode. The
                ' account number extracted from it goes in the data field, Referencia is sent
                ' empty and the whole barcode goes as ModalityType. A shorter reference is sent as
                ' both data value and Referencia, with an empty ModalityType.
                If referenciaEmisor.Trim.Length > 30 Then

                    NumeroDeCuenta = RegresaNumeroCuenta(subTipoTransaccion, referenciaEmisor)


                    addField(msg_Req_Handle, LDI_FieldsID.DataValueFieldId, NumeroDeCuenta)
                    addField(msg_Req_Handle, LDI_FieldsID.Referencia, "")
                    addField(msg_Req_Handle, LDI_FieldsID.ModalityType, referenciaEmisor)
                Else
                    addField(msg_Req_Handle, LDI_FieldsID.DataValueFieldId, referenciaEmisor)
                    addField(msg_Req_Handle, LDI_FieldsID.Referencia, referenciaEmisor)
                    addField(msg_Req_Handle, LDI_FieldsID.ModalityType, "")
                End If

            End If

            ' Card-sale block: the amount keeps its decimal point, so 125 goes as "125.00". It
            ' also sends currency 0, the voucher request, the pin-pad print flag as "S" or "N",
            ' and the bank affiliation number.
            If tipoTransaccion = LDI_trxType.Venta_Tarjeta_Banorte Then
                Dim importeLDI As String
                importeLDI = Format(importe, "####.00")
                addField(msg_Req_Handle, LDI_FieldsID.AmountFieldId, importeLDI)
                addField(msg_Req_Handle, LDI_FieldsID.CurrencyTypeFieldId, 0)
                addField(msg_Req_Handle, LDI_FieldsID.SolicitarTicketVoucher, "S")
                addField(msg_Req_Handle, LDI_FieldsID.PrintVoucherEnPinPad, IIf(imprimirVoucherEnPinPad, "S", "N"))
                addField(msg_Req_Handle, LDI_FieldsID.AfiliacionFieldId, numeroAfiliacionBancaria)
            End If

            ' The first character of the ticket is dropped and the rest is sent as a number, so
            ' "A000123" is sent as 123. An empty ticket makes Substring throw, and a non-numeric
            ' remainder makes CInt throw; both end in the wrapped error.
            folioTicketNum = folioTicket.Substring(1, folioTicket.Length - 1)
            addField(msg_Req_Handle, LDI_FieldsID.TicketFieldId, CInt(folioTicketNum))
            endMessage(msg_Req_Handle)
            ' The request string is cleared after sending, so on return it no longer shows what
            ' was sent. recvMessage then blocks on the same connection, using TcpClient's default
            ' receive timeout of 0, which places no limit on the wait.
            sendMessage(socket, msg_Req_Handle)
            msg_Req_Handle = ""
            msg_Resp_Handle = ""
            recvMessage(socket, msg_Resp_Handle)
            Finally
            socket.Close()
            End Try

        Catch ex As Exception
            Throw New Exception("Error al tratar de solicitar los datos de LDI", ex)
        End Try

    End Function

    ''' <summary>
    ''' Takes the raw reply, including its braces, drops the first and last character, splits on ";"
    ''' and then on ":", and compares each code with the field's numeric value. For
    ''' "{14:00;50:123456}" and AuthCode (50) it returns "123456". When no item matches it returns
    ''' an empty string.
    ''' </summary>
    Public Function LDI_ObtieneRespuesta(ByVal msg_Resp_Handle As String, ByVal campo As LDI_FieldsID) As String
        Try
            Dim codigoParametro() As String
            Dim mensajeAux() As String
            Dim codigoCampo As Integer
            Dim mensaje As String
            codigoCampo = campo
            mensaje = msg_Resp_Handle.Substring(1, msg_Resp_Handle.Length - 2)
            mensajeAux = mensaje.Split(";")

            For x As Integer = 0 To mensajeAux.Length - 1
                codigoParametro = mensajeAux(x).Split(":")
                ' Two-part items are compared by code. When SolicitarTicketVoucher is asked for,
                ' the first three-part item is returned rejoined with ":", whatever its code. Any
                ' other shape stops the scan and returns "", so fields after such an item cannot
                ' be read.
                If codigoParametro.Length = 2 Then
                    If codigoParametro(0).ToString = codigoCampo.ToString Then
                        Return codigoParametro(1).Replace("}", "").ToString
                    End If
                ElseIf codigoParametro.Length = 3 And campo = LDI_FieldsID.SolicitarTicketVoucher Then
                    Return codigoParametro(1).Replace("}", "").ToString & ":" & codigoParametro(2).Replace("}", "").ToString
                Else
                    Return ""
                End If
            Next
            Return ""
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener la respuesta", ex)
        End Try
    End Function

    ''' <summary>
    ''' Fills the provider library's property object, sends it with mEnviaPeticionPT and copies the
    ''' answer into the ByRef outputs. It returns False with lMensajePagatodo set when the response
    ''' code or the error number is nonzero, and also when anything throws. The outputs are written
    ''' only for a registration message.
    ''' </summary>
    Public Function SolicitudPagatodo(ByVal TipoServicioPagatodo As UTipoServicio_PT, ByVal TipoMensaje As UTipoTransaccionPagaTodo, ByVal CodigoSucursal As Integer, ByVal CodigoCaja As Integer, ByVal SKU As String, ByVal Referencia As String, ByVal Monto As Double, ByVal NoTicket As String, ByVal IdCliente As String, ByVal FechaHoraTransaccion As Date, ByVal Comision As Double, ByVal IVAComision As Double, ByVal idAgente As String, ByVal idGrupo As String, ByVal idOperador As String, ByRef lConfirmacion As String, ByRef lNoSecUnico As String, ByRef lNoSecUnicoPT As String, ByRef lNoFactura As String, ByRef lCodigoRespuesta As String, ByRef lMensajeObligatorio As String, ByRef lMensajePromocion As String, ByRef lSaldo As Double, ByRef lEsNIP As Boolean, ByRef lFolioNIP As String, ByRef lMensajePagatodo As String) As Boolean
        Dim objPropiedades As APIPagaTodoV30.ClsPropiedadesPT
        Dim objRespuesta As APIPagaTodoV30.ClsRespuestaPT
        Dim objServicios As APIPagaTodoV30.ClsServiciosPT
        Dim fechaHora As String
        Dim montoFormato As String
        Try
            objPropiedades = New APIPagaTodoV30.ClsPropiedadesPT
            objServicios = New APIPagaTodoV30.ClsServiciosPT
            objRespuesta = New APIPagaTodoV30.ClsRespuestaPT
            ' In VB Format, "/" and ":" are replaced by the current culture's date and time
            ' separators, so the text follows the machine's culture, for example "yyyy/MM/dd" with
            ' "/" under a culture that uses it.
            fechaHora = Format(FechaHoraTransaccion, "yyyy/MM/dd HH:mm:ss")
            ' "#####.00" gives at least two decimals and no leading zero: 50 becomes "50.00" and
            ' 0.75 becomes ".75".
            montoFormato = Format(Monto, "#####.00")
            With objPropiedades
                .pTipoMensaje = CStr(TipoMensaje)
                .pFechaHoraTransaccion = fechaHora
                ' Right("0000" & n, 4) pads to four digits and keeps the last four, so register 7
                ' becomes "0007" and 12345 becomes "2345". The store id below is built the same
                ' way.
                .pIdTerminal = Right("0000" & CodigoCaja, 4)
                .pIdGrupo = idGrupo
                .pIdSucursal = Right("0000" & CodigoSucursal, 4)
                .pIdOperador = idOperador
                .pSKU = SKU
                .pMonto = montoFormato
                ' Keeps the last nine characters of the ticket, so a 12-character folio loses its
                ' first three.
                .pNoTicket = Right(NoTicket, 9)
                .pCodMoneda = CStr(484)
                .pCodigoProcesamiento = "800000"
                ' Reference and client id are set before the type-specific blocks. The blocks
                ' repeat these assignments, so a blank client id stays "00000" in every path, and
                ' a blank reference leaves pReferencia at the library default.
                If Trim(Referencia) <> "" Then
                    .pReferencia = Referencia
                End If
                If Trim(IdCliente) <> "" Then
                    .pIdCliente = IdCliente
                Else
                    .pIdCliente = "00000"
                End If
                ' Extra fields depend on message type and service. A registration of airtime adds
                ' card reading mode "000". A registration of company payments adds "000" plus
                ' commission and its tax, formatted like the amount. A return of company payments
                ' adds only the two commission fields. The other combinations add nothing.
                Select Case TipoMensaje
                    Case UTipoTransaccionPagaTodo.PT_TipoMensaje_Registro
                        Select Case TipoServicioPagatodo
                            Case UTipoServicio_PT.TiempoAire
                                If Trim(Referencia) <> "" Then
                                    .pReferencia = Referencia
                                End If
                                If Trim(IdCliente) <> "" Then
                                    .pIdCliente = IdCliente
                                End If
                                .pFormaLecturaTarjeta = "000"
                            Case UTipoServicio_PT.ServicioNips
                            Case UTipoServicio_PT.PagoEmpresas
                                If LTrim(Referencia) <> "" Then
                                    .pReferencia = Referencia
                                End If
                                If LTrim(IdCliente) <> "" Then
                                    .pIdCliente = IdCliente
                                End If
                                .pFormaLecturaTarjeta = "000"
                                .pCxS = Format(Comision, "#####.00")
                                .pIVACxS = Format(IVAComision, "#####.00")
                        End Select
                    Case UTipoTransaccionPagaTodo.PT_TipoMensaje_ReversoRegistroTx
                    Case UTipoTransaccionPagaTodo.PT_TipoMensaje_Devolucion
                        Select Case TipoServicioPagatodo
                            Case UTipoServicio_PT.TiempoAire
                            Case UTipoServicio_PT.ServicioNips
                            Case UTipoServicio_PT.PagoEmpresas
                                If LTrim(Referencia) <> "" Then
                                    .pReferencia = Referencia
                                End If
                                If LTrim(IdCliente) <> "" Then
                                    .pIdCliente = IdCliente
                                End If
                                .pCxS = Format(Comision, "#####.00")
                                .pIVACxS = Format(IVAComision, "#####.00")
                        End Select
                End Select
            End With
            ' mEnviaPeticionPT performs the network exchange. Its result replaces the empty
            ' response object created above, so the check below reads what the service returned.
            objRespuesta = objServicios.mEnviaPeticionPT(objPropiedades)
            With objRespuesta
                ' Val reads leading digits and returns 0 for empty or non-numeric text, so "05"
                ' gives 5 and fails, while "" gives 0 and passes. The error number below is
                ' checked the same way.
                If Val(.rCodigoRespuesta) <> 0 Then
                    lMensajePagatodo = .rDescRespuesta
                    Return False
                End If
                If Val(.rNoError) <> 0 Then
                    lMensajePagatodo = .rDescError
                    Return False
                End If
                If TipoMensaje = UTipoTransaccionPagaTodo.PT_TipoMensaje_Registro Then
                    lConfirmacion = .rNoConfirmacion
                    lNoSecUnico = .rNoSecUnico
                    lNoSecUnicoPT = .rNoSecUnicoPT
                    lNoFactura = .rNoFactura
                    lCodigoRespuesta = .rCodigoRespuesta
                    lMensajeObligatorio = .rDescMsgObligatorio
                    ' The balance is optional: a blank value is skipped, and text that CDbl
                    ' rejects is ignored, leaving lSaldo as the caller passed it.
                    If Trim(.rSaldoDisponibleAgente) <> "" Then
                        Try
                            lSaldo = CDbl(.rSaldoDisponibleAgente)
                        Catch exSaldo As InvalidCastException
                        End Try
                    End If
                    lMensajePromocion = .rDescMsgPromocion
                End If
            End With
            Return True
        Catch ex As Exception
            ' Every exception is reported as a connection problem.
            lMensajePagatodo = "Problemas al establecer conexión con Pagatodo"
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same flow and result rules as SolicitudPagatodo, but it goes through the DLLPTCentral
    ''' classes. Agent, group and operator are fixed instead of passed in, the currency property is
    ''' pCodigoMoneda, the balance comes from rSaldoDisponible, and a company-payment registration
    ''' sends no card reading mode.
    ''' </summary>
    Public Function SolicitudPagatodo2(ByVal TipoServicioPagatodo As UTipoServicio_PT, ByVal TipoMensaje As UTipoTransaccionPagaTodo, ByVal CodigoSucursal As Integer, ByVal CodigoCaja As Integer, ByVal SKU As String, ByVal Referencia As String, ByVal Monto As Double, ByVal NoTicket As String, ByVal IdCliente As String, ByVal FechaHoraTransaccion As Date, ByVal Comision As Double, ByVal IVAComision As Double, ByRef lConfirmacion As String, ByRef lNoSecUnico As String, ByRef lNoSecUnicoPT As String, ByRef lNoFactura As String, ByRef lCodigoRespuesta As String, ByRef lMensajeObligatorio As String, ByRef lMensajePromocion As String, ByRef lSaldo As Double, ByRef lEsNIP As Boolean, ByRef lFolioNIP As String, ByRef lMensajePagatodo As String) As Boolean
        Dim objPropiedades As DLLPTCentral.ClsPropiedadesPT
        Dim objRespuesta As DLLPTCentral.ClsRespuestaPT
        Dim objServicios As DLLPTCentral.ClsServiciosPT
        Dim fechaHora As String
        Dim montoFormato As String
        Try
            objPropiedades = New DLLPTCentral.ClsPropiedadesPT
            objServicios = New DLLPTCentral.ClsServiciosPT
            objRespuesta = New DLLPTCentral.ClsRespuestaPT
            fechaHora = Format(FechaHoraTransaccion, "yyyy/MM/dd HH:mm:ss")
            montoFormato = Format(Monto, "#####.00")
            With objPropiedades
                ' The fixed agent, group and operator values go out on every request from this
                ' method, whatever store or register sends it.
                .pIdAgente = "30099"
                .pTipoMensaje = CStr(TipoMensaje)
                .pFechaHoraTransaccion = fechaHora
                .pIdTerminal = Right("0000" & CodigoCaja, 4)
                .pIdGrupo = "4444"
                .pIdSucursal = Right("0000" & CodigoSucursal, 4)
                .pIdOperador = "codUsua"
                .pSKU = SKU
                .pMonto = montoFormato
                .pNoTicket = Right(NoTicket, 9)
                .pCodigoMoneda = "484"
                .pCodigoProcesamiento = "800000"
                If Trim(Referencia) <> "" Then
                    .pReferencia = Referencia
                End If
                If Trim(IdCliente) <> "" Then
                    .pIdCliente = IdCliente
                Else
                    .pIdCliente = "00000"
                End If
                Select Case TipoMensaje
                    Case UTipoTransaccionPagaTodo.PT_TipoMensaje_Registro
                        Select Case TipoServicioPagatodo
                            Case UTipoServicio_PT.TiempoAire
                                If Trim(Referencia) <> "" Then
                                    .pReferencia = Referencia
                                End If
                                If Trim(IdCliente) <> "" Then
                                    .pIdCliente = IdCliente
                                End If
                                .pFormaLecturaTarjeta = "000"
                            Case UTipoServicio_PT.ServicioNips
                            Case UTipoServicio_PT.PagoEmpresas
                                If LTrim(Referencia) <> "" Then
                                    .pReferencia = Referencia
                                End If
                                If LTrim(IdCliente) <> "" Then
                                    .pIdCliente = IdCliente
                                End If
                                .pCxS = Format(Comision, "#####.00")
                                .pIVACxS = Format(IVAComision, "#####.00")
                        End Select
                    Case UTipoTransaccionPagaTodo.PT_TipoMensaje_ReversoRegistroTx
                    Case UTipoTransaccionPagaTodo.PT_TipoMensaje_Devolucion
                        Select Case TipoServicioPagatodo
                            Case UTipoServicio_PT.TiempoAire
                            Case UTipoServicio_PT.ServicioNips
                            Case UTipoServicio_PT.PagoEmpresas
                                If LTrim(Referencia) <> "" Then
                                    .pReferencia = Referencia
                                End If
                                If LTrim(IdCliente) <> "" Then
                                    .pIdCliente = IdCliente
                                End If
                                .pCxS = Format(Comision, "#####.00")
                                .pIVACxS = Format(IVAComision, "#####.00")
                        End Select
                End Select
            End With
            objRespuesta = objServicios.mEnviaPeticionPT(objPropiedades)
            With objRespuesta
                If Val(.rCodigoRespuesta) <> 0 Then
                    lMensajePagatodo = .rDescRespuesta
                    Return False
                End If
                If Val(.rNoError) <> 0 Then
                    lMensajePagatodo = .rDescError
                    Return False
                End If
                If TipoMensaje = UTipoTransaccionPagaTodo.PT_TipoMensaje_Registro Then
                    lConfirmacion = .rNoConfirmacion
                    lNoSecUnico = .rNoSecUnico
                    lNoSecUnicoPT = .rNoSecUnicoPT
                    lNoFactura = .rNoFactura
                    lCodigoRespuesta = .rCodigoRespuesta
                    lMensajeObligatorio = .rDescMsgObligatorio
                    If Trim(.rSaldoDisponible) <> "" Then
                        Try
                            lSaldo = CDbl(.rSaldoDisponible)
                        Catch exSaldo As InvalidCastException
                        End Try
                    End If
                    lMensajePromocion = .rDescMsgPromocion
                End If
            End With
            Return True
        Catch ex As Exception
            lMensajePagatodo = "Problemas al establecer conexión con Pagatodo"
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends a return message for a bill payment with card reading mode "112". It sets no client
    ''' id, currency or processing code, and no commission fields. Success is judged only by the
    ''' response code and the error number; apart from lMensajePagatodo, no ByRef output is written.
    ''' </summary>
    Public Function SolicitudPagatodoReversoPagoServicios(ByVal CodigoSucursal As Integer, ByVal CodigoCaja As Integer, ByVal SKU As String, ByVal Referencia As String, ByVal Monto As Double, ByVal NoTicket As String, ByVal IdCliente As String, ByVal FechaHoraTransaccion As Date, ByVal Comision As Double, ByVal IVAComision As Double, ByRef lConfirmacion As String, ByRef lNoSecUnico As String, ByRef lNoSecUnicoPT As String, ByRef lNoFactura As String, ByRef lCodigoRespuesta As String, ByRef lMensajeObligatorio As String, ByRef lMensajePromocion As String, ByRef lSaldo As Double, ByRef lEsNIP As Boolean, ByRef lFolioNIP As String, ByRef lMensajePagatodo As String) As Boolean
        Dim objPropiedades As DLLPTCentral.ClsPropiedadesPT
        Dim objRespuesta As DLLPTCentral.ClsRespuestaPT
        Dim objServicios As DLLPTCentral.ClsServiciosPT
        Dim fechaHora As String
        Dim montoFormato As String
        Try
            objPropiedades = New DLLPTCentral.ClsPropiedadesPT
            objServicios = New DLLPTCentral.ClsServiciosPT
            objRespuesta = New DLLPTCentral.ClsRespuestaPT
            fechaHora = Format(FechaHoraTransaccion, "yyyy/MM/dd HH:mm:ss")
            montoFormato = Format(Monto, "#####.00")
            With objPropiedades
                .pIdAgente = "30099"
                .pTipoMensaje = CStr(UTipoTransaccionPagaTodo.PT_TipoMensaje_Devolucion)
                .pFechaHoraTransaccion = fechaHora
                .pIdTerminal = Right("0000" & CodigoCaja, 4)
                .pIdGrupo = "4444"
                .pIdSucursal = Right("0000" & CodigoSucursal, 4)
                .pIdOperador = "codUsua"
                .pSKU = SKU
                .pMonto = montoFormato
                .pNoTicket = Right(NoTicket, 9)
                .pFormaLecturaTarjeta = "112"
                ' The reference is sent with "=0000" appended, so "123456" goes out as
                ' "123456=0000".
                .pReferencia = Referencia & "=0000"
            End With
            objRespuesta = objServicios.mEnviaPeticionPT(objPropiedades)
            With objRespuesta
                If Val(.rCodigoRespuesta) <> 0 Then
                    lMensajePagatodo = .rDescRespuesta
                    Return False
                End If
                If Val(.rNoError) <> 0 Then
                    lMensajePagatodo = .rDescError
                    Return False
                End If
            End With
            Return True
        Catch ex As Exception
            lMensajePagatodo = "Problemas al establecer conexión con Pagatodo"
            Return False
        End Try
    End Function

#End Region

#Region "Metodos para 3V Digital y ServyTAE"

    ''' <summary>
    ''' Sends one recharge through one of two web services, chosen by esDigital3V, and fills the
    ''' ByRef outputs from the answer. If the first call throws, the recharge is not resent; the
    ''' status is polled until a final answer arrives or the time limit passes. Progress goes to the
    ''' LogDigital event log. The outcome is reported in errorRespuesta and mensajeRespuesta.
    ''' </summary>
    Public Function SolicitudServyTAE(ByVal esDigital3V As Boolean, ByVal usuarioST As String, ByVal contrasenaST As String, ByVal companiaST As String, ByVal importeST As Double, ByVal telefonoST As String, ByVal referenciaST As String, ByVal urlST As String, ByRef mensajeRespuesta As String, ByRef errorRespuesta As Boolean, ByRef folioVentaRespuesta As String, ByRef folioTelcelRespuesta As String, ByRef fechaRespuesta As Date) As Boolean
        Dim compania As Integer
        Dim contrasena As String
        Dim fechaInicio, fechaFin As Date
        Dim reintentar As Boolean
        Dim importe As Double
        Dim registroEventos As EventLog
        Dim servicioDigital As Digital3V.ServiceVYB
        Dim respuestaDigital As Digital3V.Respuesta
        Dim servicioServyTAE As ServyTAE.ServicePEP
        Dim respuestaServyTAE As ServyTAE.Respuesta
        Try
            ' On Windows, creating an event source needs administrative rights. When the source is
            ' missing and cannot be created, the exception reaches the outer handler and no
            ' recharge is sent.
            registroEventos = New EventLog
            If Not EventLog.SourceExists("PharmacySourceDigital") Then
                EventLog.CreateEventSource("PharmacySourceDigital", "LogDigital")
            End If
            registroEventos.Source = "PharmacySourceDigital"
            registroEventos.Log = "LogDigital"
            Try
                registroEventos.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 1)
            Catch exPolitica As NotSupportedException
                'el registro de eventos de Mono no maneja la política de desbordamiento
            End Try
            Dim referencia, telefono As String
            Dim diferencia As TimeSpan
            Dim tiempoEspera As Integer
            Dim usuario As String = usuarioST
            contrasena = contrasenaST
            ' CInt of the company text throws for non-numeric input, and the outer handler catches
            ' it before any service call.
            compania = CInt(companiaST)
            importe = importeST
            telefono = telefonoST
            tiempoEspera = 0
            fechaInicio = Now
            fechaFin = Now
            reintentar = True
            If esDigital3V Then
                servicioDigital = New Digital3V.ServiceVYB
                respuestaDigital = New Digital3V.Respuesta
            Else
                servicioServyTAE = New ServyTAE.ServicePEP
                respuestaServyTAE = New ServyTAE.Respuesta
            End If
            referencia = referenciaST
            If esDigital3V Then
                Dim fechaVenta As Date
                Try
                    registroEventos.WriteEntry("Intento Inicial")
                    registroEventos.WriteEntry(CStr(DateTime.Now))
                    registroEventos.WriteEntry("--")
                    reintentar = True
                    ' The configured timeout is in seconds and the proxy takes milliseconds, so
                    ' "7.5" becomes 7500. The other service branch below uses its own setting in
                    ' the same way.
                    servicioDigital.Timeout = CInt(CDbl(lClsConfiguracionGeneral.prTimeOut3VDigital) * 1000)
                    ' CInt rounds the amount to a whole number using banker's rounding, so 20.5
                    ' goes as 20 and 21.5 as 22.
                    respuestaDigital = servicioDigital.RecargarwRef(usuario, contrasena, compania, CInt(importe), telefono, referencia)
                    ' Reached only when the call returned without throwing. Any exception, whether
                    ' a timeout or something else, leads into the status polling below instead.
                    reintentar = False
                Catch ex As Exception
                    ' Status checks use a fixed 10-second timeout, whatever the configured value.
                    servicioDigital.Timeout = 10000
                    registroEventos.WriteEntry("Error: Error Time Out " & ex.Message)
                    registroEventos.WriteEntry(CStr(DateTime.Now))
                    registroEventos.WriteEntry("--")
                    Do
                        Try
                            respuestaDigital = servicioDigital.ValidaEstatus(usuario, contrasena, compania, telefono, referencia)
                            ' The comparison is exact and case-sensitive. Any other message,
                            ' including an error text, ends the polling and is taken as the final
                            ' answer. A Nothing message throws here, and the Catch counts that as
                            ' a failed check.
                            If respuestaDigital.mensaje.Equals("Procesando") Then
                                reintentar = True
                                ' fechaInicio is taken before the first call, so the 180 seconds
                                ' include the time that call spent failing. With a 60-second
                                ' configured timeout, about two minutes of polling remain.
                                If DateTime.Now.Subtract(fechaInicio).TotalSeconds > 180 Then
                                    Throw New TimeoutException(respuestaDigital.mensaje)
                                End If
                            Else
                                reintentar = False
                            End If
                            registroEventos.WriteEntry("Mensaje: Verificacion Recarga " & respuestaDigital.mensaje)
                            registroEventos.WriteEntry(CStr(DateTime.Now))
                            registroEventos.WriteEntry("--")
                        Catch exVerifica As Exception
                            reintentar = True
                            fechaFin = DateTime.Now
                            diferencia = fechaFin.Subtract(fechaInicio)
                            ' Whole hours are counted too. Example: 3 minutes 5 seconds gives
                            ' 185, past the 180-second limit. The limit is checked here, which a
                            ' status check still answering "Procesando" past it also reaches.
                            tiempoEspera = CInt(Math.Floor(diferencia.TotalSeconds))
                            If tiempoEspera > 180 Then
                                ' The made-up answer uses folio "0" for both folios and an empty
                                ' date, which the date fallback below turns into the local clock.
                                respuestaDigital.mensaje = "Error En Conexión"
                                respuestaDigital.error = True
                                respuestaDigital.folioventa = "0"
                                respuestaDigital.foliocarrier = "0"
                                respuestaDigital.fecha = ""
                                Exit Do
                            End If
                            registroEventos.WriteEntry("Error: Error Verificar Recarga " & exVerifica.Message & " TiempoEspera " & tiempoEspera.ToString)
                            registroEventos.WriteEntry(CStr(DateTime.Now))
                            registroEventos.WriteEntry("--")
                        End Try
                        ' The sleep follows every check, including the one that ended the wait, so
                        ' a completed check still costs 5 seconds on the calling thread before the
                        ' loop condition is tested.
                        Threading.Thread.Sleep(5000)
                    Loop While reintentar
                End Try
                ' A date that is Nothing, "0" or empty falls back to DateTime.Now. Any other text
                ' goes through CDate, which throws on text it cannot parse. That sends the error
                ' to the outer handler even though the recharge may have gone through.
                If respuestaDigital.fecha Is Nothing Then
                    fechaVenta = DateTime.Now
                ElseIf respuestaDigital.fecha.ToString = "0" Then
                    fechaVenta = DateTime.Now
                ElseIf respuestaDigital.fecha.ToString.Length = 0 Then
                    fechaVenta = DateTime.Now
                Else
                    fechaVenta = CDate(respuestaDigital.fecha)
                End If
                mensajeRespuesta = respuestaDigital.mensaje
                errorRespuesta = respuestaDigital.error
                folioVentaRespuesta = respuestaDigital.folioventa
                folioTelcelRespuesta = respuestaDigital.foliocarrier
                fechaRespuesta = fechaVenta
            Else
                ' This branch mirrors the one above for the other service and uses its own
                ' configured timeout. Changes to the polling or the limits have to be made in both
                ' branches.
                Dim fechaVenta As Date
                Try
                    registroEventos.WriteEntry("Intento Inicial")
                    registroEventos.WriteEntry(CStr(DateTime.Now))
                    registroEventos.WriteEntry("--")
                    reintentar = True
                    servicioServyTAE.Timeout = CInt(CDbl(lClsConfiguracionGeneral.prTimeOutServyTAE) * 1000)
                    respuestaServyTAE = servicioServyTAE.RecargarwRef(usuario, contrasena, compania, CInt(importe), telefono, referencia)
                    reintentar = False
                Catch ex As Exception
                    servicioServyTAE.Timeout = 10000
                    registroEventos.WriteEntry("Error: Error Time Out " & ex.Message)
                    registroEventos.WriteEntry(CStr(DateTime.Now))
                    registroEventos.WriteEntry("--")
                    Do
                        Try
                            respuestaServyTAE = servicioServyTAE.ValidaEstatus(usuario, contrasena, compania, telefono, referencia)
                            If respuestaServyTAE.mensaje.Equals("Procesando") Then
                                reintentar = True
                                If DateTime.Now.Subtract(fechaInicio).TotalSeconds > 180 Then
                                    Throw New TimeoutException(respuestaServyTAE.mensaje)
                                End If
                            Else
                                reintentar = False
                            End If
                            registroEventos.WriteEntry("Mensaje: Verificacion Recarga " & respuestaServyTAE.mensaje)
                            registroEventos.WriteEntry(CStr(DateTime.Now))
                            registroEventos.WriteEntry("--")
                        Catch exVerifica As Exception
                            reintentar = True
                            fechaFin = DateTime.Now
                            diferencia = fechaFin.Subtract(fechaInicio)
                            tiempoEspera = CInt(Math.Floor(diferencia.TotalSeconds))
                            If tiempoEspera > 180 Then
                                respuestaServyTAE.mensaje = "Error En Conexión"
                                respuestaServyTAE.error = True
                                respuestaServyTAE.folioventa = "0"
                                respuestaServyTAE.foliocarrier = "0"
                                respuestaServyTAE.fecha = ""
                                Exit Do
                            End If
                            registroEventos.WriteEntry("Error: Error Verificar Recarga " & exVerifica.Message & " TiempoEspera " & tiempoEspera.ToString)
                            registroEventos.WriteEntry(CStr(DateTime.Now))
                            registroEventos.WriteEntry("--")
                        End Try
                        Threading.Thread.Sleep(5000)
                    Loop While reintentar
                End Try
                If respuestaServyTAE.fecha Is Nothing Then
                    fechaVenta = DateTime.Now
                ElseIf respuestaServyTAE.fecha.ToString = "0" Then
                    fechaVenta = DateTime.Now
                ElseIf respuestaServyTAE.fecha.ToString.Length = 0 Then
                    fechaVenta = DateTime.Now
                Else
                    fechaVenta = CDate(respuestaServyTAE.fecha)
                End If
                mensajeRespuesta = respuestaServyTAE.mensaje
                errorRespuesta = respuestaServyTAE.error
                folioVentaRespuesta = respuestaServyTAE.folioventa
                folioTelcelRespuesta = respuestaServyTAE.foliocarrier
                fechaRespuesta = fechaVenta
            End If
            ' The ToString calls throw when the answer left the message or a folio as Nothing. The
            ' outputs are already set by then, but the caller receives the outer handler's
            ' exception.
            registroEventos.WriteEntry("Mensaje: " & mensajeRespuesta.ToString)
            registroEventos.WriteEntry("Error: " & errorRespuesta.ToString)
            registroEventos.WriteEntry("Folio Nip: " & folioVentaRespuesta.ToString)
            registroEventos.WriteEntry("Folio Venta: " & folioTelcelRespuesta.ToString)
            registroEventos.WriteEntry("Fecha: " & fechaRespuesta.ToString)
            registroEventos.WriteEntry("--")
            registroEventos.WriteEntry("Final")
            registroEventos.WriteEntry(CStr(DateTime.Now))
            registroEventos.WriteEntry("--")
        Catch ex As Exception
            ' The new exception takes ex.ToString as its message and has no inner exception, so
            ' the original type is lost while its text and stack trace stay in the message.
            Throw New Exception(ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Balance query with a single attempt and no polling. If the call throws, the outputs report
    ''' a connection error and the date falls back to the local clock.
    ''' </summary>
    Public Function consultarSaldoServyTAE(ByVal esDigital3V As Boolean, ByVal usuarioST As String, ByVal contrasenaST As String, ByRef mensajeRespuesta As String, ByRef errorRespuesta As Boolean, ByVal urlST As String, ByRef folioVentaRespuesta As String, ByRef folioTelcelRespuesta As String, ByRef fechaRespuesta As Date) As Boolean
        Dim contrasena As String
        Dim fechaInicio, fechaFin As Date
        Dim reintentar As Boolean
        Dim registroEventos As EventLog
        Dim servicioDigital As Digital3V.ServiceVYB
        Dim respuestaDigital As Digital3V.Respuesta
        Dim servicioServyTAE As ServyTAE.ServicePEP
        Dim respuestaServyTAE As ServyTAE.Respuesta
        Try
            registroEventos = New EventLog
            If Not EventLog.SourceExists("PharmacySourceDigital") Then
                EventLog.CreateEventSource("PharmacySourceDigital", "LogDigital")
            End If
            registroEventos.Source = "PharmacySourceDigital"
            registroEventos.Log = "LogDigital"
            Try
                registroEventos.ModifyOverflowPolicy(OverflowAction.OverwriteAsNeeded, 1)
            Catch exPolitica As NotSupportedException
                'el registro de eventos de Mono no maneja la política de desbordamiento
            End Try
            Dim tiempoEspera As Integer
            Dim usuario As String = usuarioST
            contrasena = contrasenaST
            tiempoEspera = 0
            fechaInicio = Now
            fechaFin = Now
            reintentar = True
            If esDigital3V Then
                servicioDigital = New Digital3V.ServiceVYB
                respuestaDigital = New Digital3V.Respuesta
            Else
                servicioServyTAE = New ServyTAE.ServicePEP
                respuestaServyTAE = New ServyTAE.Respuesta
            End If
            If esDigital3V Then
                Dim fechaSaldo As Date
                Try
                    registroEventos.WriteEntry("Intento Inicial Consulta de Saldo")
                    registroEventos.WriteEntry(CStr(DateTime.Now))
                    registroEventos.WriteEntry("--")
                    servicioDigital.Timeout = CInt(CDbl(lClsConfiguracionGeneral.prTimeOut3VDigital) * 1000)
                    respuestaDigital = servicioDigital.Saldo(usuario, contrasena)
                    reintentar = False
                Catch ex As Exception
                    reintentar = True
                    ' The response object marked here is the empty one created before the call, so
                    ' its folio fields are still Nothing and the folio outputs come back Nothing.
                    respuestaDigital.mensaje = "Error En Conexión"
                    respuestaDigital.error = True
                    servicioDigital.Timeout = 10000
                    registroEventos.WriteEntry("Error: Error Time Out " & ex.Message)
                    registroEventos.WriteEntry(CStr(DateTime.Now))
                    registroEventos.WriteEntry("--")
                End Try
                If respuestaDigital.fecha Is Nothing Then
                    fechaSaldo = DateTime.Now
                ElseIf respuestaDigital.fecha.ToString = "0" Then
                    fechaSaldo = DateTime.Now
                ElseIf respuestaDigital.fecha.ToString.Length = 0 Then
                    fechaSaldo = DateTime.Now
                Else
                    fechaSaldo = CDate(respuestaDigital.fecha)
                End If
                mensajeRespuesta = respuestaDigital.mensaje
                errorRespuesta = respuestaDigital.error
                folioVentaRespuesta = respuestaDigital.folioventa
                folioTelcelRespuesta = respuestaDigital.foliocarrier
                fechaRespuesta = fechaSaldo
            Else
                Dim fechaSaldo As Date
                Try
                    registroEventos.WriteEntry("Intento Inicial")
                    registroEventos.WriteEntry(CStr(DateTime.Now))
                    registroEventos.WriteEntry("--")
                    servicioServyTAE.Timeout = CInt(CDbl(lClsConfiguracionGeneral.prTimeOutServyTAE) * 1000)
                    respuestaServyTAE = servicioServyTAE.Saldo(usuario, contrasena)
                    reintentar = False
                Catch ex As Exception
                    ' Unlike the branch above, reintentar is set to False on failure. Nothing
                    ' later in this method reads reintentar.
                    reintentar = False
                    respuestaServyTAE.mensaje = "Error En Conexión"
                    respuestaServyTAE.error = True
                    servicioServyTAE.Timeout = 10000
                    registroEventos.WriteEntry("Error: Error Time Out " & ex.Message)
                    registroEventos.WriteEntry(CStr(DateTime.Now))
                    registroEventos.WriteEntry("--")
                End Try
                If respuestaServyTAE.fecha Is Nothing Then
                    fechaSaldo = DateTime.Now
                ElseIf respuestaServyTAE.fecha.ToString = "0" Then
                    fechaSaldo = DateTime.Now
                ElseIf respuestaServyTAE.fecha.ToString.Length = 0 Then
                    fechaSaldo = DateTime.Now
                Else
                    fechaSaldo = CDate(respuestaServyTAE.fecha)
                End If
                mensajeRespuesta = respuestaServyTAE.mensaje
                errorRespuesta = respuestaServyTAE.error
                folioVentaRespuesta = respuestaServyTAE.folioventa
                folioTelcelRespuesta = respuestaServyTAE.foliocarrier
                fechaRespuesta = fechaSaldo
            End If
            registroEventos.WriteEntry("Termina consulta de Saldo")
            registroEventos.WriteEntry("Final")
            registroEventos.WriteEntry(CStr(DateTime.Now))
            registroEventos.WriteEntry("--")
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Function

#End Region

#Region "Metodos para Remesas"
    ''' <summary>
    ''' Serializes the request object to XML in memory, turns the bytes into a UTF-8 string and
    ''' sends that text as the single argument of wsTransaction. The service's reply is returned as
    ''' raw text for the caller to parse. A serialization or transport failure is wrapped in one
    ''' error.
    ''' </summary>
    Public Function solicitudRemesas(ByVal datos As SOLICITAPONIPIN) As String
        Try
            Dim objWsPrepago As New WSPrepago.wsTransactions
            Dim XMLSerialiado As XmlSerializer = New XmlSerializer(datos.GetType)
            Dim solicitudBuilder As String
            Using flujo As MemoryStream = New MemoryStream
                XMLSerialiado.Serialize(flujo, datos)
                solicitudBuilder = Encoding.UTF8.GetString(flujo.ToArray)
            End Using
            Dim respuesta As String
            respuesta = objWsPrepago.wsTransaction(solicitudBuilder)
            Return respuesta
        Catch ex As Exception
            Throw New Exception("Error al tratar de enviar la solicitud a PONI Pin", ex)
        End Try
    End Function
    ''' <summary>
    ''' Same serialization and transport as solicitudRemesas, but for a status query. The element
    ''' names follow CONSULTARPONIPIN's property names, which start in lower case here and upper
    ''' case in SOLICITAPONIPIN.
    ''' </summary>
    Public Function consultarTransaccionPONI(ByVal datos As CONSULTARPONIPIN) As String
        Try
            Dim objWsPrepago As New WSPrepago.wsTransactions
            Dim XMLSerialiado As XmlSerializer = New XmlSerializer(datos.GetType)
            Dim solicitudBuilder As String
            Using flujo As MemoryStream = New MemoryStream
                XMLSerialiado.Serialize(flujo, datos)
                solicitudBuilder = Encoding.UTF8.GetString(flujo.ToArray)
            End Using
            Dim respuesta As String
            respuesta = objWsPrepago.wsTransaction(solicitudBuilder)
            Return respuesta
        Catch ex As Exception
            Throw New Exception("Error al tratar de enviar la solicitud a PONI Pin", ex)
        End Try
    End Function

    ''' <summary>
    ''' XmlSerializer writes each public read-write property as an element, in declaration order,
    ''' under a root named after the class. Renaming the class or a property, or reordering the
    ''' properties, changes the XML that is sent.
    ''' </summary>
    Public Class SOLICITAPONIPIN
        Private lpuntoDeVenta As String
        Private lpassword As String
        Private lproducto As String
        Private lrequestMobile As String
        Private lsenderMobile As String
        Private lfolioCaja As String
        Private lfechaVenta As String
        Public Property PuntoVenta() As String
            Get
                Return lpuntoDeVenta
            End Get
            Set(ByVal Value As String)
                lpuntoDeVenta = Value
            End Set
        End Property
        Public Property Password() As String
            Get
                Return lpassword
            End Get
            Set(ByVal Value As String)
                lpassword = Value
            End Set
        End Property
        Public Property Producto() As String
            Get
                Return lproducto
            End Get
            Set(ByVal Value As String)
                lproducto = Value
            End Set
        End Property
        Public Property RequestMobile() As String
            Get
                Return lrequestMobile
            End Get
            Set(ByVal Value As String)
                lrequestMobile = Value
            End Set
        End Property
        Public Property SenderMobile() As String
            Get
                Return lsenderMobile
            End Get
            Set(ByVal Value As String)
                lsenderMobile = Value
            End Set
        End Property
        Public Property FolioCaja() As String
            Get
                Return lfolioCaja
            End Get
            Set(ByVal Value As String)
                lfolioCaja = Value
            End Set
        End Property
        Public Property Fecha() As String
            Get
                Return lfechaVenta
            End Get
            Set(ByVal Value As String)
                lfechaVenta = Value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Holds confirmation, description and folio. Its public setters and implicit parameterless
    ''' constructor let XmlSerializer read a reply into it.
    ''' </summary>
    Public Class RESPUESTA
        Private lConfirmacion As String
        Private lDescripcion As String
        Private lFolio As String

        Public Property Confirmacion() As String
            Get
                Return lConfirmacion
            End Get
            Set(ByVal Value As String)
                lConfirmacion = Value
            End Set
        End Property

        Public Property Descripcion() As String
            Get
                Return lDescripcion
            End Get
            Set(ByVal Value As String)
                lDescripcion = Value
            End Set
        End Property

        Public Property Folio() As String
            Get
                Return lFolio
            End Get
            Set(ByVal Value As String)
                lFolio = Value
            End Set
        End Property
    End Class
    Public Class CONSULTARPONIPIN
        Private lPuntoVenta As String
        Private lPassword As String
        Private lProducto As String
        Private lSenderMobile As String
        Private lFolioCaja As String
        Public Property puntoVenta() As String
            Get
                Return lPuntoVenta
            End Get
            Set(ByVal Value As String)
                lPuntoVenta = Value
            End Set
        End Property
        Public Property password() As String
            Get
                Return lPassword
            End Get
            Set(ByVal Value As String)
                lPassword = Value
            End Set
        End Property
        Public Property producto() As String
            Get
                Return lProducto
            End Get
            Set(ByVal Value As String)
                lProducto = Value
            End Set
        End Property
        Public Property senderMobile() As String
            Get
                Return lSenderMobile
            End Get
            Set(ByVal Value As String)
                lSenderMobile = Value
            End Set
        End Property
        Public Property folioCaja() As String
            Get
                Return lFolioCaja
            End Get
            Set(ByVal Value As String)
                lFolioCaja = Value
            End Set
        End Property
    End Class
#End Region

#Region "Metodos Servicio Ipuesto"

    ''' <summary>
    ''' Prepares the shared command and runs it at once. The two steps must stay together, because
    ''' preparing any other query on this instance in between would replace the command text and
    ''' parameters.
    ''' </summary>
    Public Sub TraePagatodoDet(ByVal folio As String, ByRef DTPagatodo As VentasDS.PagatodoDetDTDataTable)
        Try
            ConfiguraConsultaPagatodoDet(folio, 1)
            lcnConexion.ExecSPQuery(DTPagatodo, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los pagos de servicios.", ex)
        End Try
    End Sub
#End Region

#Region "Procedimientos Internos PagaTodo Detalle"
    Private Sub ConfiguraConsultaPagatodoDet(ByVal folio As String, ByVal opcion As Short)
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .CommandText = "dbo.upCPagatodoDet"
                    With .Parameters
                        ' @folio is Char(15): SqlParameter cuts a longer value to 15 characters,
                        ' and the char type pads a shorter one with spaces. opcion is fixed at 1
                        ' by the caller.
                        .Add("@folio", SqlDbType.Char, 15).Value = folio
                        .Add("@opcion", SqlDbType.SmallInt).Value = opcion
                    End With
                End With
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el stored de consulta de PagatodoDet.", ex)
        End Try
    End Sub
#End Region

#Region "Procesar Datalogic"

    ''' <summary>
    ''' Working state for the web-service requests. fnDataLogic_ObtieneRespuesta copies the sale
    ''' data and configuration into these fields, the request builders read them, and a reversal
    ''' reuses them, so they describe the last sale processed on this instance.
    ''' </summary>
    Dim lPos As Integer
    Dim lCajero As Integer
    Dim lTransaccion As String
    Dim lSKU As String
    Dim sKey As String = ""
    Dim bAplicoVenta As Boolean = False
    Dim contadorReversosDL As Integer = 0
    Dim lReferencia As String
    Dim lMonto As Double
    Dim lFecha As String
    Dim lTipoServicio As Integer
    Dim lOperacionDatalogic As Integer
    ''' <summary>
    ''' Attempt counter for the background reversal. sbReverso(Short) stores the starting value, and
    ''' fnProcesarReversoDatalogic passes this field ByRef so that each failed try raises it. The
    ''' loop stops once it is above 3.
    ''' </summary>
    Dim intentarDeNuevo As Short = 1
    Dim lReverso As Boolean
    ''' <summary>
    ''' Authorization of the last sale, taken from the AUTORIZACION response field and sent back in
    ''' that field when reversing. It is reset to 0 at the start of each sale, so a sale that got no
    ''' answer is reversed without it.
    ''' </summary>
    Dim iAuto As Long
    Dim lUsuario As String, lContraseña As String

    ''' <summary>
    ''' Request fields, declared with upper bound 11, that is twelve slots. Slots 0-10 are rewritten
    ''' on each request. Slot 11 and any slots added with ReDim Preserve keep what the previous
    ''' request left unless they are overwritten.
    ''' </summary>
    Dim cCamp(11) As WSDatalogic.cCampo
    ''' <summary>
    ''' Fields returned by the last call. It is set to Nothing before each request, so Nothing
    ''' afterwards means no answer arrived. When a call is judged unsuccessful, positions 0 and 1
    ''' are read as the error code and its text.
    ''' </summary>
    Dim cCampResponde() As WSDatalogic.cCampo
    Dim cServ As New WSDatalogic.PxUniversal
    Dim myCrypter As New PXSecurity.Datalogic.Classes.PXCryptography
    ''' <summary>
    ''' Counts reversal attempts. It is reset to 0 before each Ejecuta or Info call and raised by
    ''' the timeout handlers and by fnReversoDataLogic. Once it passes 3, code 8 and the timeout
    ''' text are recorded instead of starting another reversal.
    ''' </summary>
    Private lContadorReverso As Integer = 0
    Private lCodigoRespuesta As Integer
    Private lDescripcionRespuesta As String
    Private lHiloReverso As Threading.Thread
    Private lHiloEjecutandose As Boolean = False
    ''' <summary>
    ''' Public so that a caller can inspect or join it. Both request builders replace it with a new
    ''' unstarted thread on fnProcesarReversoDatalogic. A Thread object can be started only once, so
    ''' every start checks or follows a fresh creation.
    ''' </summary>
    Public HiloReversoDatalogic As Threading.Thread
    Private lImporteComision As Decimal = 0
    Private ldtCamposRespuesta As ServiciosDS.CamposRespuestaDTDataTable
    Private lIDPos As Integer = 0
    Private lAuto As String = ""
    Private lInstr2 As String

    ''' <summary>
    ''' V3Digital is an alias of Digital3V: both hold 4 and compare equal.
    ''' </summary>
    Public Enum ProveeedorTAE
        Pagatodo = 1
        LDI = 2
        Datalogic = 3
        Digital3V = 4
        ServyTAE = 5
        V3Digital = Digital3V
    End Enum
    ''' <summary>
    ''' TelmexDatalogic shares 4 with Datalogic, so a Select Case on this enum cannot tell them
    ''' apart.
    ''' </summary>
    Public Enum ProveedorPagoServicios
        Pagatodo = 1
        LDI = 2
        PrepagoIntegral = 3
        Datalogic = 4
        TelmexDatalogic = Datalogic
        Diestel = 5
    End Enum
    'Servicios Electronicos
    Public Enum TipoServicio
        TAE = 1
        PagoServicio = 2
        ''' <summary>
        ''' TiempoAire and Servicicos are aliases of TAE (1) and PagoServicio (2).
        ''' fnDataLogic_ObtieneRespuesta dispatches on these numbers, so the aliases follow the same
        ''' branches.
        ''' </summary>
        TiempoAire = TAE : Servicicos = PagoServicio
    End Enum

    ''' <summary>
    ''' fnReversoDataLogic stores Reversa before reversing, and with it set the builders count any
    ''' answer from the service as success.
    ''' </summary>
    Public Enum OperacionDatalogic
        Recarga = 1
        PagoServicio = 2
        Reversa = 3
        ' La consulta de un servicio no es recarga, pago ni reverso
        Consulta = 0 : VentaTAE = Recarga : Pago = PagoServicio
    End Enum

    ''' <summary>
    ''' Proveedor y opción de dbo.upCConciliacion para las conciliaciones de servicios electrónicos
    ''' (los proveedores con los valores de ProveeedorTAE: IVAN es 3V Digital, TELCO es ServyTAE).
    ''' </summary>
    Public Enum eProveedoresServiciosElectronicos
        Datalogic = ProveeedorTAE.Datalogic
        IVAN = ProveeedorTAE.Digital3V
        TELCO = ProveeedorTAE.ServyTAE
    End Enum
    ''' <summary>
    ''' Numbered 1-3, while eProveedoresServiciosElectronicos uses 3-5 for the same three names.
    ''' Each value has to go to the parameter it was made for and cannot be cast between the two
    ''' enums.
    ''' </summary>
    Public Enum eTipoConciliacionServiciosElectronicos
        Datalogic = 1
        IVAN = 2
        TELCO = 3
    End Enum

    Public Enum pOperacionDatalogic
        Info = 0
        Ejecuta = 1
        Reversa = 2
    End Enum

    ''' <summary>
    ''' Entry point for one web-service sale. It copies the arguments and configuration into fields,
    ''' runs the recharge or payment builder for the service, and on success returns AUTORIZACION,
    ''' LEYENDA and a copy of all response fields. On failure it reports the code and text, starts a
    ''' background reversal for some codes, and returns False.
    ''' </summary>
    Public Function fnDataLogic_ObtieneRespuesta(ByVal Cajero As Integer, ByVal SKU As String, ByVal Referencia As String, ByVal Monto As Decimal, ByVal Fecha As Date, ByVal Transaccion As Integer, ByVal servicio As TipoServicio, ByVal operacion As OperacionDatalogic, ByRef Autorizacion As String, ByRef Leyenda As String, ByRef codigoError As Integer, ByRef mensajeError As String, ByRef CamposTicket() As WSDatalogic.cCampo, Optional ByVal info As Boolean = False) As Boolean
        Try
            lCajero = Cajero
            lSKU = SKU
            lReferencia = Referencia
            lMonto = Monto
            ' lFecha is a String, so the Date is converted with the current culture's short date
            ' and long time format. A date at midnight converts with no time part, and that text
            ' is what goes in FECHACONTABLE.
            lFecha = Fecha
            'LLENO EL SERVICIO
            lTipoServicio = servicio
            lOperacionDatalogic = operacion
            iAuto = 0
            ' The Integer ends up as text in the String field, so transaction 42 is stored as
            ' "42".
            lTransaccion = CInt(Transaccion)
            lUsuario = lClsConfiguracionGeneral.prUsuarioDatalogic
            lContraseña = lClsConfiguracionGeneral.prContrasenaDatalogic
            lTimeOut = lClsConfiguracionGeneral.prTimeOutDatalogic
            lURL = lClsConfiguracionGeneral.prUrlDatalogic
            lGrupo = lClsConfiguracionGeneral.prGrupoDatalogic
            lCadena = lClsConfiguracionGeneral.prCadenaDatalogic
            lTienda = lClsConfiguracionGeneral.prTiendaDatalogic
            lPos = lClsConfiguracionGeneral.prCodigoCaja
            Dim mensajeErrorReverso As String = ""
            ' This local shadows the field of the same name. sbReverso copies it into the field
            ' before the reversal thread starts.
            Dim intentarDeNuevo As Short = 1
            Dim respuesta As Boolean = Nothing
            Select Case lTipoServicio
                Case TipoServicio.TAE
                    respuesta = fnProcesarRecargaDataLogic(False)
                Case TipoServicio.PagoServicio
                    respuesta = fnProcesarPSDataLogic(info, False)
            End Select

            ' With a Boolean, True converts to -1, and -1 And 2 gives 2, which is non-zero. So an
            ' info call returns True here whatever the response, while False gives 0 and the
            ' checks below run.
            If info And 2 Then
                Return True
            End If

            If respuesta Then
                Dim i As Integer
                ' Later matches overwrite earlier ones. When a field is absent, Autorizacion or
                ' Leyenda keep whatever the caller passed in.
                For i = 0 To cCampResponde.Length - 1
                    If cCampResponde(i).sCampo = "AUTORIZACION" Then
                        Autorizacion = cCampResponde(i).sValor
                    ElseIf cCampResponde(i).sCampo = "LEYENDA" Then
                        Leyenda = cCampResponde(i).sValor
                    End If

                Next
                ' Clone gives a new array that holds the same cCampo objects, so the caller keeps
                ' its copy when later requests replace cCampResponde.
                CamposTicket = cCampResponde.Clone
                Return True
            Else
                If cCampResponde IsNot Nothing Then
                    ' The first field's text converts implicitly to Integer; a non-numeric code
                    ' throws and reaches the outer handler.
                    codigoError = cCampResponde(0).sValor
                    mensajeErrorReverso = cCampResponde(1).sValor
                Else
                    codigoError = 8

                    mensajeErrorReverso = "Tiempo de espera agotado"
                End If

                lCodigoRespuesta = codigoError
                lDescripcionRespuesta = mensajeErrorReverso

                mensajeError = mensajeErrorReverso

                ' Codes 8, 71 and 72 start a background reversal of this request using
                ' intentarDeNuevo 1. Any other code is recorded and needs no reversal.
                If codigoError = 8 Or codigoError = 71 Or codigoError = 72 Then
                    lReverso = True
                    sbReverso(intentarDeNuevo)
                Else
                    lCodigoRespuesta = codigoError
                    lDescripcionRespuesta = mensajeErrorReverso
                End If
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al procesar el Servicio Electrónico. ", ex)
        End Try


    End Function


    ''' <summary>
    ''' Builds the common eleven fields plus slot 11 and calls the service: Ejecuta for a sale,
    ''' Reversa when reverso is True. For a sale, an answer with more than two fields counts as
    ''' success and its AUTORIZACION goes into iAuto. A reversal counts as answered whenever the
    ''' call returned.
    ''' </summary>
    Private Function fnProcesarRecargaDataLogic(ByVal reverso As Boolean) As Boolean
        Try
            ' A new proxy for every request, so the credentials, timeout and URL set below start
            ' from the proxy's defaults.
            cServ = New WSDatalogic.PxUniversal
            myCrypter = New PXSecurity.Datalogic.Classes.PXCryptography
            cCampResponde = Nothing

            cCamp(0) = New WSDatalogic.cCampo
            cCamp(0).sCampo = "IDGRUPO"
            cCamp(0).sValor = lGrupo
            cCamp(0).iTipo = WSDatalogic.eTipo.NE
            cCamp(1) = New WSDatalogic.cCampo
            cCamp(1).sCampo = "IDCADENA"
            cCamp(1).sValor = lCadena
            cCamp(1).iTipo = WSDatalogic.eTipo.NE
            cCamp(2) = New WSDatalogic.cCampo
            cCamp(2).sCampo = "IDTIENDA"
            cCamp(2).sValor = lTienda
            cCamp(2).iTipo = WSDatalogic.eTipo.NE
            cCamp(3) = New WSDatalogic.cCampo
            cCamp(3).sCampo = "IDPOS"
            cCamp(3).sValor = lPos
            cCamp(3).iTipo = WSDatalogic.eTipo.NE
            cCamp(4) = New WSDatalogic.cCampo
            cCamp(4).sCampo = "IDCAJERO"
            cCamp(4).sValor = lCajero
            cCamp(4).iTipo = WSDatalogic.eTipo.NE
            cCamp(5) = New WSDatalogic.cCampo
            cCamp(5).sCampo = "FECHALOCAL"
            ' The local date and time are taken when the request is built, so a reversal sends the
            ' moment of the reversal, not of the sale.
            cCamp(5).sValor = Format(Now, "dd/MM/yyyy")
            cCamp(5).iTipo = WSDatalogic.eTipo.FD
            cCamp(6) = New WSDatalogic.cCampo
            cCamp(6).iTipo = WSDatalogic.eTipo.HR
            cCamp(6).sCampo = "HORALOCAL"
            cCamp(6).sValor = Format(Now, "HH:mm:ss")
            cCamp(7) = New WSDatalogic.cCampo
            cCamp(7).sCampo = "FECHACONTABLE"
            cCamp(7).sValor = lFecha
            cCamp(7).bEncriptado = False
            cCamp(8) = New WSDatalogic.cCampo
            cCamp(8).iTipo = WSDatalogic.eTipo.NE
            cCamp(8).sCampo = "TRANSACCION"
            cCamp(8).sValor = lTransaccion
            cCamp(9) = New WSDatalogic.cCampo
            cCamp(9).iTipo = WSDatalogic.eTipo.AN
            cCamp(9).sCampo = "SKU"
            cCamp(9).sValor = lSKU
            cCamp(10) = New WSDatalogic.cCampo
            cCamp(10).iTipo = WSDatalogic.eTipo.AN
            cCamp(10).sCampo = "REFERENCIA"
            ' The reference is encrypted with the configured key and flagged bEncriptado. Extra
            ' payment fields are encrypted with lKey instead.
            cCamp(10).sValor = PXSecurity.Datalogic.Classes.PXCryptography.PXEncryptFX(lReferencia, lClsConfiguracionGeneral.prKeyDatalogic)
            cCamp(10).bEncriptado = True
            ' A new thread object is created before each call, so a start in the timeout handler
            ' below runs the reversal for this request.
            HiloReversoDatalogic = New Threading.Thread(AddressOf fnProcesarReversoDatalogic)
            If reverso Then
                ' iAuto holds the authorization of the request being reversed, or 0 when it did
                ' not complete. When it is 0, slot 11 is left as the earlier request built it, so
                ' the reversal then carries that MONTO entry.
                If iAuto <> Nothing Then
                    ReDim Preserve cCamp(11)
                    cCamp(11) = New WSDatalogic.cCampo
                    cCamp(11).sCampo = "AUTORIZACION"
                    cCamp(11).sValor = iAuto
                    cCamp(11).bEncriptado = False
                    cCamp(11).iTipo = WSDatalogic.eTipo.NE
                End If
            Else
                ReDim Preserve cCamp(11)
                cCamp(11) = New WSDatalogic.cCampo
                cCamp(11).sCampo = "MONTO"
                ' Formatted "###,##0.00" with the current culture's separators, so 1500 becomes
                ' "1,500.00" and 0.5 becomes "0.50".
                cCamp(11).sValor = Format(lMonto, "###,##0.00")
                cCamp(11).iTipo = WSDatalogic.eTipo.ND
                cCamp(11).bEncriptado = False
            End If

            Try
                Dim myNetCre As New System.Net.NetworkCredential
                ' An empty user or password returns False before any call and leaves cCampResponde
                ' as Nothing. For a sale, the caller treats that like a timeout: code 8 and a
                ' background reversal.
                If lUsuario = "" Or lContraseña = "" Then
                    Return False
                End If
                myNetCre.Password = lContraseña
                myNetCre.UserName = lUsuario
                cServ.Credentials = myNetCre
                ' lTimeOut is in seconds, so 45 gives a proxy timeout of 45000 ms.
                cServ.Timeout = lTimeOut * 1000
                cServ.Url = lURL

                If reverso Then
                    cCampResponde = cServ.Reversa(cCamp)
                Else
                    ' Resetting the counter before each new sale gives that sale its own allowance
                    ' of reversal tries.
                    lContadorReverso = 0
                    cCampResponde = cServ.Ejecuta(cCamp)
                End If

                ' UBound > 1 means at least three fields. And does not short-circuit, and UBound
                ' of a Nothing array throws, so that case goes to the general Catch below and
                ' returns False.
                If UBound(cCampResponde) > 1 And lOperacionDatalogic <> OperacionDatalogic.Reversa Then
                    Dim i As Integer
                    For i = 0 To cCampResponde.Length - 1
                        If cCampResponde(i).sCampo = "AUTORIZACION" Then
                            iAuto = cCampResponde(i).sValor
                        End If
                    Next
                    Return True
                ElseIf lOperacionDatalogic = OperacionDatalogic.Reversa Or reverso Then
                    Return True
                Else
                    Return False
                End If
            Catch webEx As System.Net.WebException

                ' A WebException covers refused connections, unknown hosts and the proxy timeout,
                ' which comes as a WebException with Timeout status. It marks the request for
                ' reversal and counts the attempt but starts no thread. The caller then sees False
                ' with no fields and starts the reversal through sbReverso.
                Dim codigoError As Integer = 0
                Dim mensajeErrorReverso As String = ""
                'Si entra a este punto significa que se cayo la conexion, por lo cual se debe hacer un reverso.
                lReverso = False
                codigoError = 8
                mensajeErrorReverso = "Termino el tiempo de espera"
                lReverso = True
                lContadorReverso += 1
                If lContadorReverso <= 3 Then
                    'Se intentara hacer un reverso
                Else
                    lCodigoRespuesta = codigoError
                    lDescripcionRespuesta = mensajeErrorReverso
                End If
                Return False
            Catch exSimple As Exception
                ' The match is on the exact Spanish text of the timeout message, so it works only
                ' when the framework reports in that language. On a match the thread created above
                ' is started here, and sbReverso later finds it already started and does not start
                ' it again.
                If exSimple.Message = "Se excedió el tiempo de espera de la operación" Then
                    Dim codigoError As Integer = 0
                    Dim mensajeErrorReverso As String = ""
                    'Si entra a este punto significa que se cayo la conexion, por lo cual se debe hacer un reverso.
                    codigoError = 8
                    mensajeErrorReverso = "Termino el tiempo de espera"
                    lReverso = True
                    lContadorReverso += 1
                    If lContadorReverso <= 3 Then
                        HiloReversoDatalogic.Start()
                    Else
                        lCodigoRespuesta = codigoError
                        lDescripcionRespuesta = mensajeErrorReverso
                    End If
                End If
                Return False
            End Try

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function
    ''' <summary>
    ''' Reverses the last request with the fields the sale left behind. It marks the operation as
    ''' Reversa, then runs the builder for the stored service type. A positive code in the first
    ''' response field counts as a failed try. A code of 0 or less records CODIGORESPUESTA and its
    ''' description, sets intentarDeNuevo to 4 and calls Abort on HiloReversoDatalogic.
    ''' </summary>
    Public Function fnReversoDataLogic(Optional ByRef intentarDeNuevo As Short = 1) As Boolean
        Try
            Dim mensajeErrorReverso As String = ""
            Dim codigoError As Integer = 0
            Dim Leyenda As String = ""
            Dim respuesta As Boolean = True
            lOperacionDatalogic = OperacionDatalogic.Reversa
            Dim respuestaReverso As Boolean = False
            Select Case lTipoServicio
                Case TipoServicio.TAE
                    respuestaReverso = fnProcesarRecargaDataLogic(True)
                Case TipoServicio.PagoServicio
                    respuestaReverso = fnProcesarPSDataLogic(False, True)
            End Select

            If respuestaReverso Then
                lReverso = True
                ' Implicit text-to-Integer conversion, so "0" or "00" gives 0 and leads to the
                ' success branch.
                codigoError = cCampResponde(0).sValor
                mensajeErrorReverso = cCampResponde(1).sValor
                If codigoError > 0 Then
                    intentarDeNuevo = intentarDeNuevo + 1
                    If codigoError <= 0 Then
                        intentarDeNuevo = 4
                        lContadorReverso = 4
                        HiloReversoDatalogic.Abort()
                    End If
                    lCodigoRespuesta = codigoError
                    lDescripcionRespuesta = mensajeErrorReverso
                    respuesta = False
                    If lReverso Then
                        lContadorReverso += 1
                    End If
                Else
                    ' The code comes from an NE-typed CODIGORESPUESTA field and the description
                    ' from a CODIGORESPUESTADESCR field of another type. Fields with a Nothing
                    ' value are skipped, and later matches win.
                    For Each cCampoRespuesta As WSDatalogic.cCampo In cCampResponde
                        If cCampoRespuesta.sValor IsNot Nothing Then
                            Select Case cCampoRespuesta.iTipo
                                Case WSDatalogic.eTipo.NE
                                    If cCampoRespuesta.sCampo = "CODIGORESPUESTA" Then
                                        lCodigoRespuesta = cCampoRespuesta.sValor
                                    End If
                                Case Else
                                    If cCampoRespuesta.sCampo = "CODIGORESPUESTADESCR" Then
                                        lDescripcionRespuesta = cCampoRespuesta.sValor
                                    End If
                            End Select
                        End If
                    Next
                    respuesta = True
                    intentarDeNuevo = 4
                    HiloReversoDatalogic.Abort()
                End If
            End If

            ' When the builder returned False, the try is counted. Called from
            ' fnProcesarReversoDatalogic, the ByRef parameter and Me.intentarDeNuevo refer to the
            ' same field, so either branch raises the counter the loop there tests.
            If Not respuestaReverso Then
                respuesta = False
                If lReverso And lContadorReverso <= 3 Then
                    lContadorReverso += 1
                    Me.intentarDeNuevo = Me.intentarDeNuevo + 1
                Else
                    intentarDeNuevo = intentarDeNuevo + 1
                End If
            End If

            Return respuesta
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try

    End Function


    ''' <summary>
    ''' Thread body: one reversal try, then more while the shared counter is at most 3. Starting at
    ''' 1, each failed try adds one, so at most three tries run, and a successful try sets the
    ''' counter to 4. Exceptions are wrapped and rethrown on this background thread.
    ''' </summary>
    Private Sub fnProcesarReversoDatalogic()
        Try

            If Not fnReversoDataLogic(intentarDeNuevo) Then
                While intentarDeNuevo <= 3
                    fnReversoDataLogic(intentarDeNuevo)
                End While
            End If
        Catch ex As Exception
            Throw New Exception("Error al procesar la recarga. ", ex)
        End Try
    End Sub

    Private Sub sbReverso(ByVal intentarDeNuevo As Short)
        Try
            ' Stores the starting attempt number in the field that the thread body reads before
            ' the thread is started.
            Me.intentarDeNuevo = intentarDeNuevo
            ' The thread object was created by the processing call that just failed, which may
            ' already have started it.
            If (HiloReversoDatalogic.ThreadState And Threading.ThreadState.Unstarted) <> 0 Then
                HiloReversoDatalogic.Start()
            End If

        Catch ex As Exception
            Throw New Exception("Error al procesar la recarga. ", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Thread body used by sbIniciarHilo. Its loop tests lContadorReverso instead of
    ''' intentarDeNuevo, and fnReversoDataLogic raises that counter on failed tries while lReverso
    ''' is True.
    ''' </summary>
    Private Sub sbReverso()
        Try

            If Not fnReversoDataLogic() Then
                While lContadorReverso <= 3
                    fnReversoDataLogic()
                End While
            End If
        Catch ex As Exception
            Throw New Exception("Error al procesar la recarga. ", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the last response array itself, the same array the next request replaces.
    ''' </summary>
    Private Function fnConsultaPSDatalogic() As WSDatalogic.cCampo()
        Try
            Return cCampResponde

        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Payment counterpart of the recharge builder, with an info mode. Info sends the eleven common
    ''' fields to Info and refills ldtCamposRespuesta from the answer. Execute appends one field per
    ''' table row and calls Ejecuta. Reverso adds the authorization and calls Reversa. An execute
    ''' call needs the table filled first, because For Each over Nothing throws.
    ''' </summary>
    Private Function fnProcesarPSDataLogic(ByVal info As Boolean, ByVal reverso As Boolean) As Boolean
        Try

            cServ = New WSDatalogic.PxUniversal
            myCrypter = New PXSecurity.Datalogic.Classes.PXCryptography
            cCampResponde = Nothing
            cCamp(0) = New WSDatalogic.cCampo
            cCamp(0).sCampo = "IDGRUPO"
            cCamp(0).sValor = lGrupo
            cCamp(0).iTipo = WSDatalogic.eTipo.NE
            cCamp(1) = New WSDatalogic.cCampo
            cCamp(1).sCampo = "IDCADENA"
            cCamp(1).sValor = lCadena
            cCamp(1).iTipo = WSDatalogic.eTipo.NE
            cCamp(2) = New WSDatalogic.cCampo
            cCamp(2).sCampo = "IDTIENDA"
            cCamp(2).sValor = lTienda
            cCamp(2).iTipo = WSDatalogic.eTipo.NE
            cCamp(3) = New WSDatalogic.cCampo
            cCamp(3).sCampo = "IDPOS"
            cCamp(3).sValor = lPos
            cCamp(3).iTipo = WSDatalogic.eTipo.NE
            cCamp(4) = New WSDatalogic.cCampo
            cCamp(4).sCampo = "IDCAJERO"
            cCamp(4).sValor = lCajero
            cCamp(4).iTipo = WSDatalogic.eTipo.NE
            cCamp(5) = New WSDatalogic.cCampo
            cCamp(5).sCampo = "FECHALOCAL"
            cCamp(5).sValor = Format(Now, "dd/MM/yyyy")
            cCamp(5).iTipo = WSDatalogic.eTipo.FD
            cCamp(6) = New WSDatalogic.cCampo
            cCamp(6).iTipo = WSDatalogic.eTipo.HR
            cCamp(6).sCampo = "HORALOCAL"
            cCamp(6).sValor = Format(Now, "HH:mm:ss")
            cCamp(7) = New WSDatalogic.cCampo
            cCamp(7).sCampo = "FECHACONTABLE"
            cCamp(7).sValor = lFecha
            cCamp(7).bEncriptado = False
            cCamp(8) = New WSDatalogic.cCampo
            cCamp(8).iTipo = WSDatalogic.eTipo.NE
            cCamp(8).sCampo = "TRANSACCION"
            cCamp(8).sValor = lTransaccion
            cCamp(9) = New WSDatalogic.cCampo
            cCamp(9).iTipo = WSDatalogic.eTipo.AN
            cCamp(9).sCampo = "SKU"
            cCamp(9).sValor = lSKU
            cCamp(10) = New WSDatalogic.cCampo
            cCamp(10).iTipo = WSDatalogic.eTipo.AN
            cCamp(10).sCampo = "REFERENCIA"
            cCamp(10).sValor = PXSecurity.Datalogic.Classes.PXCryptography.PXEncryptFX(lReferencia, lClsConfiguracionGeneral.prKeyDatalogic)
            cCamp(10).bEncriptado = True
            HiloReversoDatalogic = New Threading.Thread(AddressOf fnProcesarReversoDatalogic)
            If info Then

            ElseIf reverso Then
                If iAuto <> Nothing Then
                    ReDim Preserve cCamp(11)
                    cCamp(11) = New WSDatalogic.cCampo
                    cCamp(11).sCampo = "AUTORIZACION"
                    cCamp(11).sValor = iAuto
                    cCamp(11).bEncriptado = False
                    cCamp(11).iTipo = WSDatalogic.eTipo.NE
                End If
            Else
                ' REFERENCIA is skipped because slot 10 already carries it, encrypted with the
                ' configured key. Every other row adds one slot, so starting from upper bound 11,
                ' two rows give upper bound 13.
                For Each myDataRow As ServiciosDS.CamposRespuestaDTRow In ldtCamposRespuesta
                    If myDataRow.campo = "REFERENCIA" Then
                        Continue For
                    End If
                    Dim capacity As Integer
                    capacity = UBound(cCamp) + 1
                    ReDim Preserve cCamp(capacity)
                    cCamp(capacity) = New WSDatalogic.cCampo
                    cCamp(capacity).sCampo = myDataRow.campo
                    If myDataRow.encriptado Then
                        ' Flagged rows are encrypted with lKey, set through prKey, so that key
                        ' must be set before the execute call.
                        cCamp(capacity).sValor = PXSecurity.Datalogic.Classes.PXCryptography.PXEncryptFX(myDataRow.valor, lKey)
                        cCamp(capacity).bEncriptado = True
                    Else
                        cCamp(capacity).sValor = myDataRow.valor
                        cCamp(capacity).bEncriptado = False
                    End If
                Next

            End If

            Try
                Dim myNetCre As New System.Net.NetworkCredential
                If lUsuario = "" Or lContraseña = "" Then
                    Return False
                End If
                myNetCre.Password = lContraseña
                myNetCre.UserName = lUsuario
                cServ.Credentials = myNetCre
                cServ.Timeout = lTimeOut * 1000
                cServ.Url = lURL

                If reverso Then
                    cCampResponde = cServ.Reversa(cCamp)
                ElseIf info Then
                    lContadorReverso = 0
                    cCampResponde = cServ.Info(cCamp)
                Else
                    lContadorReverso = 0
                    cCampResponde = cServ.Ejecuta(cCamp)
                End If

                If UBound(cCampResponde) > 1 And lOperacionDatalogic <> OperacionDatalogic.Reversa Then
                    If info Then
                        ' A new table replaces the old one, so rows the caller edited before an
                        ' info call are lost.
                        ldtCamposRespuesta = New ServiciosDS.CamposRespuestaDTDataTable
                        For Each cc As WSDatalogic.cCampo In cCampResponde
                            Dim ren As ServiciosDS.CamposRespuestaDTRow = ldtCamposRespuesta.NewCamposRespuestaDTRow
                            ren.encriptado = cc.bEncriptado
                            If ren.encriptado Then
                                ' Decrypts with the configured key, while execute encrypts with
                                ' lKey, so the values match only when the two keys agree.
                                ren.valor = PXSecurity.Datalogic.Classes.PXCryptography.PXDecryptFX(cc.sValor, lClsConfiguracionGeneral.prKeyDatalogic)
                            Else
                                ren.valor = cc.sValor
                            End If
                            ren.campo = cc.sCampo
                            ren.clase = cc.iClase
                            ren.tipo = cc.iTipo
                            ren.longitud = cc.iLongitud
                            ldtCamposRespuesta.AddCamposRespuestaDTRow(ren)
                        Next
                    End If
                    Return True
                ElseIf lOperacionDatalogic = OperacionDatalogic.Reversa Or reverso Then
                    Return True
                Else
                    Return False
                End If
            Catch webEx As System.Net.WebException
                ' Same handling as the recharge builder's WebException handler: it marks a
                ' reversal, counts the attempt, and records code 8 once the attempts pass 3,
                ' leaving the thread start to the caller.
                Dim codigoError As Integer = 0
                Dim mensajeErrorReverso As String = ""
                'Si entra a este punto significa que se cayo la conexion, por lo cual se debe hacer un reverso.
                If lContadorReverso = 0 Then
                    lReverso = False
                End If
                codigoError = 8
                mensajeErrorReverso = "Termino el tiempo de espera"
                lReverso = True
                lContadorReverso = lContadorReverso + 1
                If lContadorReverso <= 3 Then
                    'Se intentara hacer un reverso
                Else
                    lCodigoRespuesta = codigoError
                    lDescripcionRespuesta = mensajeErrorReverso
                End If
                Return False
            Catch exSimple As Exception
                ' Same Spanish-text timeout test as in the recharge builder, and on a match it
                ' starts the thread created for this request.
                If exSimple.Message = "Se excedió el tiempo de espera de la operación" Then
                    Dim codigoError As Integer = 0
                    Dim mensajeErrorReverso As String = ""
                    'Si entra a este punto significa que se cayo la conexion, por lo cual se debe hacer un reverso.
                    codigoError = 8
                    mensajeErrorReverso = "Termino el tiempo de espera"
                    lReverso = True
                    lContadorReverso += 1
                    If lContadorReverso <= 3 Then
                        HiloReversoDatalogic.Start()
                    Else
                        lCodigoRespuesta = codigoError
                        lDescripcionRespuesta = mensajeErrorReverso
                    End If
                End If
                Return False
            End Try

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        End Try
    End Function

    ''' <summary>
    ''' Starts a background thread on the parameterless sbReverso, but only while
    ''' HiloReversoDatalogic is Nothing. After any request builder has run the field holds a thread,
    ''' so this call does nothing. Errors are swallowed.
    ''' </summary>
    Private Sub sbIniciarHilo()
        Try
            If HiloReversoDatalogic Is Nothing Then
                HiloReversoDatalogic = New Threading.Thread(AddressOf sbReverso)
                ' A background thread does not keep the process alive when the main thread ends.
                HiloReversoDatalogic.IsBackground = True
                HiloReversoDatalogic.Name = "Hilo Reverso Automático"
                HiloReversoDatalogic.Start()
                lHiloEjecutandose = True

            End If
        Catch ex As Exception
            'problema gordo
        End Try
    End Sub

#End Region

#Region "Funciones Servicios Electronicos"

    ''' <summary>
    ''' Code 1 takes twelve characters starting at index 2 of the barcode, so "01123456789012" gives
    ''' "123456789012". A barcode shorter than 14 characters makes Substring throw, which is wrapped
    ''' as a lookup error. Codes 2-4 give "", and any other code returns the value stored by an
    ''' earlier call.
    ''' </summary>
    Public Function RegresaNumeroCuenta(ByVal codigoServicio As Integer, ByVal codigoBarras As String) As String
        Try
            Select Case codigoServicio
                Case 1
                    NumeroCuenta = codigoBarras.Substring(2, 12)
                    Return NumeroCuenta
                Case 2
                    NumeroCuenta = ""
                    Return NumeroCuenta
                Case 3
                    NumeroCuenta = ""
                    Return NumeroCuenta
                Case 4
                    NumeroCuenta = ""
                    Return NumeroCuenta
                Case Else
                    Return NumeroCuenta
            End Select
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el numero de cuenta", ex)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' A separate numbering of billers, not the LDI subtype numbers further down, so values cannot
    ''' be passed from one enum to the other.
    ''' </summary>
    Public Enum Servicios
        CFE = 1
        Telmex = 2
        Agua_Sonora = 3
        Megacable = 4
        SKY = 5
        Agua_De_Guadalajara = 6
        Agua_Y_Drenaje_De_Monterrey = 7
        Cablemas = 8
        Infonavit = 9
        Telnor = 10
    End Enum

    Public Enum Telefonica
        Telcel = 1
        Movistar = 2
        Iusacell = 3
        Unefon = 4
        Nextel = 5
        Virgin = 6
        MazTiempo = 7
        Tuenti = 8
        Cierto = 9
    End Enum

    ''' <summary>
    ''' These values drive the Select Case blocks of the request builders. ComprarAire and
    ''' TiempoAireElectronico are aliases of TiempoAire and take its branch.
    ''' </summary>
    Public Enum UTipoServicio_PT
        TiempoAire = 1
        ServicioNips = 2
        PagoEmpresas = 3
        ComprarAire = TiempoAire : TiempoAireElectronico = TiempoAire
    End Enum

    ''' <summary>
    ''' CStr turns these into the message-type text: registration sends "1", reversal of a
    ''' registration "2" and return "6". The aliases Venta and VentaServicio send "1".
    ''' </summary>
    Public Enum UTipoTransaccionPagaTodo
        PT_TipoMensaje_Registro = 1
        PT_TipoMensaje_ReversoRegistroTx = 2
        PT_TipoMensaje_Devolucion = 6
        Venta = PT_TipoMensaje_Registro : VentaServicio = PT_TipoMensaje_Registro
    End Enum

    Public Enum WsTipoDato
        AN = 0
        FD = 3
        HR = 4
        NM = 2
        NE = 1
        ND = 5
        Numerico = NM : Texto = AN
    End Enum

    ''' <summary>
    ''' Acciones para la validación de la tarjeta
    ''' </summary>
    ''' <remarks></remarks>
    Enum EntryMode
        Manual = 1
        Chip = 5
        MSR = 90
    End Enum

#Region "Enumeraciones LDI"

    ''' <summary>
    ''' Tipos de transaccion para Servicios Electronicos
    ''' </summary>
    ''' <remarks></remarks>
    Enum LDI_Servicios_trxType
        [Megacable] = 241
        [CFE] = 611
        [Telmex] = 611
        [SKY] = 611
        [Agua_Aguascalientes] = 611
        [Agua_Guadalajara] = 611
        [Agua_Oaxaca] = 611
        [Agua_Pachuca] = 611
        [Agua_Drenaje_Monterrey] = 611
        [Cablemas] = 611
        [CFE_Veracruz] = 611
        [Don_Apoyo] = 611
        [Ecogas] = 611
        [Fomerrey] = 611
        [Gas_Natural_Mexico] = 611
        [Infonavit] = 611
        [Maxcom] = 611
        [Te_Creemos] = 611
        [Telnor] = 611
    End Enum

    ''' <summary>
    ''' Tipos de Reversos de Servicios Electronicos
    ''' </summary>
    ''' <remarks></remarks>
    Enum LDI_Servicios_Reversos_trxType
        [Megacable] = 243
        [CFE] = 613
        [Telmex] = 613
        [SKY] = 613
        [Agua_Aguascalientes] = 613
        [Agua_Guadalajara] = 613
        [Agua_Oaxaca] = 613
        [Agua_Pachuca] = 613
        [Agua_Drenaje_Monterrey] = 613
        [Cablemas] = 613
        [CFE_Veracruz] = 613
        [Don_Apoyo] = 613
        [Ecogas] = 613
        [Fomerrey] = 613
        [Gas_Natural_Mexico] = 613
        [Infonavit] = 613
        [Maxcom] = 613
        [Te_Creemos] = 613
    End Enum

    ''' <summary>
    ''' Tipos de sub-transacción para venta de servicios
    ''' </summary>
    ''' <remarks></remarks>
    Enum LDI_Servicios_trxSubType
        [Megacable] = 3
        [CFE] = 100
        [Telmex] = 150
        [SKY] = 250
        [Agua_Aguascalientes] = 450
        [Agua_Guadalajara] = 500
        [Agua_Oaxaca] = 550
        [Agua_Pachuca] = 600
        [Agua_Drenaje_Monterrey] = 650
        [Cablemas] = 800
        [CFE_Veracruz] = 850
        [Don_Apoyo] = 1300
        [Ecogas] = 1350
        [Fomerrey] = 1400
        [Gas_Natural_Mexico] = 1450
        [Infonavit] = 1700
        [Maxcom] = 1850
        [Te_Creemos] = 2500
        [Telnor] = 2700
        ' Los que pide el pago de servicios; cada uno vale el tipo de servicio que envía
        IAVE = 3 : TELEFONICAACATEL = 100 : TELEFONICAMOVISTAR = 150 : TELEFONICAUNEFON = 250 : TELEFONICATELCEL = 500
        TELEFONICAIUSACELL = 650 : TELEFONICATIMIFONICA = 800 : TELEFONICAVIRGIN = 1700 : TELEFONICAMETROPCS = 2700
    End Enum


    ''' <summary>
    ''' Tipos de transacción para LDI Telefonicas
    ''' </summary>
    ''' <remarks></remarks>
    Enum LDI_Telefonicas_TrxType
        Telcel_Recarga = 96
        Movistar_Recarga = 71
        Iusacell_Recarga = 51
        Unefon_Recarga = 51
        Nextel_Recarga = 461
    End Enum

    ''' <summary>
    ''' Tipo de sub-transacción para venta de recargas(Venta de tiempo aire).
    ''' </summary>
    ''' <remarks></remarks>
    Enum LDI_Telefonicas_TrxSubType
        Telcel = 0
        Movistar = 0
        Iusacell = 0
        Unefon = 1
        Nextel = 3
        LDI_SVA_TRX = 0
    End Enum

    ''' <summary>
    ''' Tipos de transacción en Recarga
    ''' </summary>
    ''' <remarks></remarks>
    Enum LDI_trxType
        '[Recargas]
        Telcel_Recarga = 96
        ''' <summary>
        ''' Recharge and reversal codes come in pairs (96/97, 71/73, 51/53).
        ''' LDI_SolicitarAutorizacion chooses which field block to add by comparing the transaction
        ''' type with these members.
        ''' </summary>
        Telcel_Reverso = 97
        Movistar_Recarga = 71
        Movistar_Reverso = 73
        Iusacell_Unefon_Recarga = 51
        Iusacell_Unefon_Reverso = 53
        Venta_Tarjeta = 501
        Devolucion_Tarjeta = 502
        Cancelacion_Tarjeta = 503
        Venta_Forzada = 505
        Pago_Servicios = 241
        Nextel_Recarga = 461
        Venta_Tarjeta_Banorte = 411
        ' Otros nombres que usan las pantallas de caja
        LDI_SVA_TRX = Venta_Tarjeta_Banorte
        ''' <summary>
        ''' VentasTelefonicas and its alias hold 611, the shared bill-payment type of
        ''' LDI_Servicios_trxType, not Pago_Servicios (241).
        ''' </summary>
        ServicioElectronicos = Pago_Servicios : VentasTelefonicas = 611 : TELMEX = 611
        TiempoAiren_Tae_TelcelExpress = Telcel_Recarga : TiempoAiren_Tae_Movistar = Movistar_Recarga
        TiempoAiren_Tae_Iusacell = Iusacell_Unefon_Recarga : TiempoAiren_Tae_Nextel = Nextel_Recarga
        ' Ninguna venta la asigna: no coincide con otra transacción
        TiempoAiren_Tae_NextelDirecto = -1
    End Enum
    ''' <summary>
    ''' Tipos de sub-transacción en Recargas
    ''' </summary>
    ''' <remarks></remarks>
    Enum LDI_trxSubType
        Iusacell = 0
        Unefon = 1
    End Enum
    ''' <summary>
    ''' Numeric field codes that addField writes and LDI_ObtieneRespuesta looks up. Only the number
    ''' goes on the wire, so each alias at the end reaches the same field as its base member. Codes
    ''' 0 and -1 cannot be sent, because addField rejects codes of 0 or below.
    ''' </summary>
    Enum LDI_FieldsID
        CodAnsCatel = 0
        IntializeMsgAnswer = -1 'Perform a dummy send to ask the server for available field codes.
        OriginatorFieldId = 1
        NodeFieldId = 2
        DateTimeFieldId = 3
        ServerFieldId = 4
        MessageTypeFieldId = 5
        ControlMessageSubTypeFieldId = 6
        TrxTypeFieldId = 7
        TrxIdFieldId = 8
        TrxActionFieldId = 9
        TargetTrxTypeFieldId = 10
        LastTrxIdFieldId = 11
        LastTrxActionFieldId = 12
        ResponseTypeFieldId = 13
        SeliaResponseCodeFieldId = 14
        SeliaResponseDataFieldId = 15
        SeliaErrorDescriptionFieldId = 16
        StoreNumberFieldId = 17
        TerminalNumberFieldId = 18
        TicketFieldId = 19
        TicketDateTimeFieldId = 20
        RegionFieldId = 21
        SkuFieldId = 22
        QtyFieldId = 23
        CellPINFieldId = 24
        ModalityType = 27
        OperationNumberFieldId = 29
        CardNumberId = 35
        TypeCardFieldId = 36
        ExpiredDateFieldId = 37
        DataValueFieldId = 42
        AmountFieldId = 45
        CurrencyTypeFieldId = 46
        SeliaAuthorizationCodeId = 50
        SeliaAuthorizationReferenceId = 51
        TrxSubTypeFieldId = 56
        Referencia = 57
        InputModeFieldId = 58
        Track1FieldId = 59
        Track2FieldId = 60
        TransactionNmberFieldId = 65
        AdditionalAmount = 72
        SecurityCode = 73
        PlanFieldId = 78
        PaymentsFieldId = 79
        CardProvider = 81
        PhoneNumberFieldId = 82
        EmpresaFieldId = 161
        SolicitarTicketVoucher = 163
        NumeroColumnasTicket = 164
        SoloAutorizaFieldId = 169
        AfiliacionFieldId = 172
        ServidorInternoLDI = 175
        PrintVoucherEnPinPad = 179
        ' Campos de la respuesta con los nombres que leen las pantallas de caja
        PROD_User5 = SeliaResponseCodeFieldId : ReferenciaServicio = SeliaResponseCodeFieldId : ModuloVentas_Ventas_LDI_CampoMsgRespuesta = SeliaResponseCodeFieldId
        RespMsg = SeliaResponseDataFieldId : ModuloVentas_Ventas_LDI_XT_MsgLegendForClient = SeliaResponseDataFieldId
        MensajeError = SeliaErrorDescriptionFieldId : ModuloVentas_Ventas_LDI_CampoMsgError = SeliaErrorDescriptionFieldId
        AuthCode = SeliaAuthorizationCodeId : IDTransaccionLDI = SeliaAuthorizationCodeId : ModuloVentas_Ventas_LDI_CampoAuth = SeliaAuthorizationCodeId
        ModuloVentas_Ventas_LDI_CampoTxnref = SeliaAuthorizationReferenceId
        STAN = OperationNumberFieldId : NumeroCuenta = DataValueFieldId : ReceiptData = SolicitarTicketVoucher
    End Enum
#End Region

End Class
