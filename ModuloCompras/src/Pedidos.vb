' Manages purchase orders through SQL Server stored procedures. It loads an order header and its
' lines into typed tables, writes back the rows that were added, edited or deleted, builds and
' saves pre-order lists, fetches export and report datasets, and prints an order ticket. Three
' fields are shared state: ldtGeneral holds headers, ldtPedidosDet holds detail lines and
' ldtPrePedidosGrid holds the pre-order grid. limpiarDatos replaces the last two, and fillData and
' fillDataPrepedido call it before loading. Guardar and GuardarPrePedido wrap the two write paths
' in an optional transaction.
Imports System.Data.SqlClient
Imports Torvavan.ConexionSQL

Partial Public Class Pedidos
    Inherits ProyectoBase.ClaseBase

    ''' <summary>
    ''' Sends each pending change in the header table, and then in the detail table, through the
    ''' name/value form of afectarBD. The procedure and process number come from each row's state.
    ''' It returns True once every row is sent. Any failure is rethrown wrapped, so Guardar can
    ''' decide whether to roll back.
    ''' </summary>
    Private Overloads Function afectarBD() As Boolean
        Try
            Dim cadenaProcesoNav, cadenaProcesoNet As String
            Dim numeroProceso As Integer
            Dim versionFila As DataRowVersion

            cadenaProcesoNav = ""

            For Each fila As PedidosDS.PedidosCabDTRow In ldtGeneral.Rows
                With fila
                    ' Inserts go with process 0, deletes and edits with 1. A row in any other
                    ' state is skipped. Deleted rows are read from their original values.
                    If fila.RowState = DataRowState.Added Then
                        cadenaProcesoNav = "upIPedidosCab"
                        numeroProceso = 0
                        versionFila = DataRowVersion.Current
                    ElseIf fila.RowState = DataRowState.Deleted Then
                        cadenaProcesoNav = "upEPedidosCab"
                        numeroProceso = 1
                        versionFila = DataRowVersion.Original
                    ElseIf fila.RowState = DataRowState.Modified Then
                        cadenaProcesoNav = "upMPedidosCab"
                        numeroProceso = 1
                        versionFila = DataRowVersion.Current
                    Else
                        Continue For
                    End If

                    ' Arguments are the table name, the procedure chosen above, an empty string
                    ' and the process number, then alternating column names and values. A deleted
                    ' row throws when its Current version is read, so every Item call added here
                    ' must use versionFila.
                    afectarBD("pedPedidosCab", cadenaProcesoNav, _
                              "", numeroProceso, "folioPedido", .Item("folioPedido", versionFila), _
                              "codigoSucursal", .Item("codigoSucursal", versionFila), "codigoProveedor", .Item("codigoProveedor", versionFila), "fechaPedido", .Item("fechaPedido", versionFila), _
                              "fechaSurtido", .Item("fechaSurtido", versionFila), "estatus", .Item("estatus", versionFila), "tipoPedido", .Item("tipoPedido", versionFila))
                End With
            Next fila

            ' Detail rows follow the same state rules as the headers. They are sent only after
            ' every header row has been handled.
            For Each fila As PedidosDS.PedidosDetDTRow In ldtPedidosDet
                With fila
                    If fila.RowState = DataRowState.Added Then
                        cadenaProcesoNav = "upIPedidosDet"
                        numeroProceso = 0
                        versionFila = DataRowVersion.Current
                    ElseIf fila.RowState = DataRowState.Deleted Then
                        cadenaProcesoNav = "upEPedidosDet"
                        numeroProceso = 1
                        versionFila = DataRowVersion.Original
                    ElseIf fila.RowState = DataRowState.Modified Then
                        cadenaProcesoNav = "upMPedidosDet"
                        numeroProceso = 1
                        versionFila = DataRowVersion.Current
                    Else
                        Continue For
                    End If

                    ' The order key (folioPedido, codigoSucursal) goes first, then product codes,
                    ' quantities, price, offer, financial, bonus and IVA values for the line.
                    afectarBD("pedPedidosDet", cadenaProcesoNav, _
                              "", numeroProceso, "folioPedido", .Item("folioPedido", versionFila), "codigoSucursal", .Item("codigoSucursal", versionFila), _
                               "codigoProducto", .Item("codigoProducto", versionFila), "codigoRelacionado", .Item("codigoRelacionado", versionFila), _
                              "cantidadPedidaConCargo", .Item("cantidadPedidaConCargo", versionFila), "cantidadPedidaSinCargo", .Item("cantidadPedidaSinCargo", versionFila), _
                              "cantidadSurtida", .Item("cantidadSurtida", versionFila), "precioUnitario", .Item("precioUnitario", versionFila), "importeOferta", .Item("importeOferta", versionFila), _
                              "porcentajeOferta", .Item("porcentajeOferta", versionFila), "importeFinanciero", .Item("importeFinanciero", versionFila), _
                              "porcentajeFinanciero", .Item("porcentajeFinanciero", versionFila), "codigoTasaIVA", .Item("codigoTasaIVA", versionFila), _
                              "importeIVA", .Item("importeIVA", versionFila), "tasaIVA", .Item("tasaIVA", versionFila), "estatus", .Item("estatus", versionFila), _
                              "porcentajeBonificacion", .Item("porcentajeBonificacion", versionFila))

                    ' Every detail row that was sent, whether added, edited or deleted, also makes
                    ' a process-3 call on the daily movements summary table. It is dated Now.Date
                    ' from the local clock, and its cantidadPedida is the line's
                    ' cantidadPedidaConCargo. The other quantities go as 0, and the licence number
                    ' and description as empty strings. For a deleted line the quantity is its
                    ' value before deletion.
                    afectarBD("conResumenDiarioMovimientos", _
                            "upConcetrardoInformacion", "", 3, "numeroLicencia", "", _
                                "fecha", Now.Date, "codigoRelacionado", .Item("codigoRelacionado", versionFila), _
                                "descripcionProducto", "", "cantidadVendida", 0, "cantidadDevueltaVenta", 0, _
                                "cantidadPedida", .Item("cantidadPedidaConCargo", versionFila), "cantidadCompra", 0, "cantidadDevueltaCompra", 0)
                End With
            Next

            ' Reached only when no call threw, so there is no False result; failures arrive as the
            ' wrapped exception below.
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de Afectar la bd de Pedidos Cab y Det", ex)
        End Try
    End Function

    ''' <summary>
    ''' Replaces the stored pre-order list with the current grid. A process-1 call to upEPrepedidos
    ''' with no column values runs first, then one insert per grid row. It returns whether the grid
    ''' had rows.
    ''' </summary>
    Private Function afectarBDPrepedidos() As Boolean
        Try
            Dim numeroRenglon As Integer
            ' Read once, so every row inserted in this call carries the same fechaPrepedido.
            Dim fechaPrePedido As Date = FechaActual(lcnConexion, uTipoFecha.FechaHoraServidor)

            ' Runs before the loop whatever the grid holds, so it is executed even when nothing is
            ' inserted afterwards.
            afectarBD("pedPrepedidos", "upEPrepedidos", "", 1)

            For numeroRenglon = 0 To ldtPrePedidosGrid.Rows.Count - 1
                With ldtPrePedidosGrid(numeroRenglon)
                    ' renglon is 1-based, and pedir fills both cantidadPedida and
                    ' cantidadPedidaConCargo. For example, grid index 2 with pedir 12 is stored as
                    ' renglon 3, cantidadPedida 12, cantidadPedidaConCargo 12 and
                    ' cantidadPedidaSinCargo 0. tipoPedido is always "A", and precioUnitario is
                    ' stored as precioFarmacia.
                    afectarBD("pedPrepedidos", "upIPrepedidos", "", 0, _
                              "fechaPrepedido", fechaPrePedido, "tipoPedido", "A", "codigoProveedor", .codigoProveedor, _
                              "codigoProducto", .codigoProducto, "renglon", numeroRenglon + 1, "codigoRelacionado", .codigoRelacionado, _
                              "cantidadPedida", .pedir, "cantidadPedidaConCargo", .pedir, "cantidadPedidaSinCargo", 0, _
                              "precioFarmacia", .precioUnitario, "porcentajeOferta", 0, _
                              "porcentajeFinanciero", 0, "tipoPrecioOferta", "", "porcentajeBonificacion", .porcentajeBonificacion)
                End With
            Next

            ' False means the grid was empty. The delete above has still run, and GuardarPrePedido
            ' commits it when it owns the transaction.
            Return ldtPrePedidosGrid.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de Afectar la tabla de prepedidos", ex)
        End Try
    End Function

#Region "Metodos Generador de plantillas - No modificar"

    ''' <summary>
    ''' Explicit-parameter query on upCPedidosCab, used by the export methods. It sends every header
    ''' field plus opcion and fills dtDatos with the result. folioPedido goes as VarChar(10), and
    ''' estatus and tipoPedido as Char(1).
    ''' </summary>
    Private Overloads Sub traeDatos(ByVal folioPedido As String, ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal fechaPedido As Date, ByVal fechaSurtido As Date, _
                          ByVal estatus As String, ByVal tipoPedido As String, ByRef dtDatos As DataTable, ByVal opcion As Short)
        Try
            With lcnConexion.Command
                .CommandText = "upCPedidosCab"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@folioPedido", SqlDbType.VarChar, 10).Value = folioPedido
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@fechaPedido", SqlDbType.DateTime).Value = fechaPedido
                    .Add("@fechaSurtido", SqlDbType.DateTime).Value = fechaSurtido
                    .Add("@estatus", SqlDbType.Char, 1).Value = estatus
                    .Add("@tipoPedido", SqlDbType.Char, 1).Value = tipoPedido
                    .Add("@opcion", SqlDbType.SmallInt).Value = opcion
                End With
            End With
            ' ExecSPQuery takes no procedure name, so it relies on the command text and parameters
            ' configured just above.
            lcnConexion.ExecSPQuery(dtDatos, True, SchemaType.Source, True)

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Queries upCPrePedidos by branch and product. Callers here pass opcion 3 with product 0 for
    ''' the stored grid, and opcion 1 or 2 for a generated list.
    ''' </summary>
    Private Sub traeDatosGeneraPedido(ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByRef dtDatos As DataTable, ByVal opcion As Short)
        Try
            With lcnConexion.Command
                .CommandText = "upCPrePedidos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtDatos, True, SchemaType.Source, True)

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Queries upCProductosPrecioOferta for one supplier/product pair. Its only caller here passes
    ''' opcion 1.
    ''' </summary>
    Private Sub traeDatosProductoOferta(ByVal codigoProveedor As Integer, ByVal codigoProducto As Integer, ByRef dtDatos As DataTable, ByVal opcion As Short)
        Try
            With lcnConexion.Command
                .CommandText = "upCProductosPrecioOferta"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@opcion", SqlDbType.Int).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtDatos, True, SchemaType.Source, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos.", ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Runs upCalculodeOptimos with no parameters and reads no result. The 180-second timeout is
    ''' set on the shared lcnConexion.Command, and nothing in this class sets it back.
    ''' </summary>
    Public Sub ActualizarOptimos()
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .CommandTimeout = 180
                    .Parameters.Clear()
                    .CommandText = "dbo.upCalculodeOptimos"
                End With
                .ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the base reset, then gives the detail and grid fields new empty typed tables. Tables
    ''' handed out earlier through prPedidosDetDT or prPrePedidosGrid are no longer the ones this
    ''' object writes.
    ''' </summary>
    Public Overloads Sub limpiarDatos()
        Try
            MyBase.limpiarDatos()
            ldtPedidosDet = New PedidosDS.PedidosDetDTDataTable
            ldtPrePedidosGrid = New PedidosDS.PrePedidosGridDTDataTable
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' True when the pre-order grid holds at least one row.
    ''' </summary>
    Function hayDatosPrepedido() As Boolean
        Try
            Return ldtPrePedidosGrid.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si hay datos del listado.", ex)
        End Try
    End Function

#Region "Metodos Generador de plantillas"
    ''' <summary>
    ''' Pass True to let this method begin, commit or roll back its own transaction on lcnConexion.
    ''' Pass False when the caller already controls one. The rollback below runs only in the True
    ''' case before the error is rethrown wrapped.
    ''' </summary>
    Public Function Guardar(ByVal UsaTransaccionInterna As Boolean) As Boolean
        Try
            Dim resultado As Boolean

            If UsaTransaccionInterna Then lcnConexion.BeginTran()
            resultado = afectarBD()
            If UsaTransaccionInterna Then lcnConexion.CommitTran()

            Return resultado

        Catch ex As Exception
            If UsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el pedido", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same transaction pattern as Guardar, around afectarBDPrepedidos. A False result still
    ''' commits, because the empty-grid path throws nothing.
    ''' </summary>
    Public Function GuardarPrePedido(ByVal UsaTransaccionInterna As Boolean) As Boolean
        Try
            Dim resultado As Boolean

            If UsaTransaccionInterna Then lcnConexion.BeginTran()
            resultado = afectarBDPrepedidos()
            If UsaTransaccionInterna Then lcnConexion.CommitTran()

            Return resultado

        Catch ex As Exception
            If UsaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el prepedido", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads one order by folio and branch: header option 3 into ldtGeneral, then detail option 1
    ''' into ldtPedidosDet only when a header came back. Returns whether the header was found.
    ''' </summary>
    Public Function fillData(ByVal folioPedido As String, ByVal codigoSucursal As Integer) As Boolean
        Try
            limpiarDatos()
            traeDatos("pedPedidosCab", "upCPedidosCab", ldtGeneral, 3, "folioPedido", folioPedido, "codigoSucursal", codigoSucursal)

            If ldtGeneral.Rows.Count > 0 Then
                traeDatos("pedPedidosDet", "upCPedidosDet", ldtPedidosDet, 1, "folioPedido", folioPedido, "codigoSucursal", codigoSucursal)
            End If

            Return ldtGeneral.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del pedido.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same as the two-key overload, but it also filters by supplier and uses header option 1; the
    ''' detail query is identical.
    ''' </summary>
    Public Function fillData(ByVal folioPedido As String, ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer) As Boolean
        Try
            limpiarDatos()
            traeDatos("pedPedidosCab", "upCPedidosCab", ldtGeneral, 1, "folioPedido", folioPedido, "codigoSucursal", codigoSucursal, _
                      "codigoProveedor", codigoProveedor)

            If ldtGeneral.Rows.Count > 0 Then
                traeDatos("pedPedidosDet", "upCPedidosDet", ldtPedidosDet, 1, "folioPedido", folioPedido, "codigoSucursal", codigoSucursal)
            End If

            Return ldtGeneral.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del pedido.", ex)
        End Try
    End Function

    ''' <summary>
    ''' The caller's reference is replaced with a new list table before filling it with header
    ''' option 2 for the branch, so any table passed in is dropped.
    ''' </summary>
    Public Function fillDataListado(ByVal codigoSucursal As Integer, ByRef dtListado As PedidosDS.ListadoDTDataTable) As Boolean
        Try
            dtListado = New PedidosDS.ListadoDTDataTable
            traeDatos("pedPedidosCab", "upCPedidosCab", dtListado, 2, "codigoSucursal", codigoSucursal)
            Return dtListado.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del listado de pedidos.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads the stored pre-order grid for the branch (option 3, product 0) into ldtPrePedidosGrid
    ''' after clearing the shared tables. GuardarPrePedido later writes that same table back.
    ''' </summary>
    Public Function fillDataPrepedido(ByVal codigoSucursal As Integer) As Boolean
        Try
            limpiarDatos()
            traeDatosGeneraPedido(codigoSucursal, 0, ldtPrePedidosGrid, 3)
            Return ldtPrePedidosGrid.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los productos del prepedido.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Fills the caller's table with header option 4. Unlike the other fill methods it creates no
    ''' new table and does not call limpiarDatos. TicketPedido passes a fresh dataset's Pedido
    ''' table.
    ''' </summary>
    Public Function fillDataPedido(ByVal folioPedido As String, ByVal codigoSucursal As Integer, ByRef dtPedido As PedidosDS.PedidoDataTable) As Boolean
        Try
            traeDatos("pedPedidosCab", "upCPedidosCab", dtPedido, 4, "folioPedido", folioPedido, "codigoSucursal", codigoSucursal)
            Return dtPedido.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los productos del prepedido.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Generates a pre-order list into a new table owned by the caller, leaving ldtPrePedidosGrid
    ''' untouched. When codigoProducto is left at 0 the opcion is 1. With a product, for example
    ''' 450, it sends opcion 2 and that code.
    ''' </summary>
    Public Function fillDataGeneraPrepedidoVentas(ByVal codigoSucursal As Integer, ByRef dtPedidoGenerado As PedidosDS.PrePedidosGridDTDataTable, Optional ByVal codigoProducto As Integer = 0) As Boolean

        Try
            dtPedidoGenerado = New PedidosDS.PrePedidosGridDTDataTable

            ' IIf returns Object, which is converted to Short for opcion; both branches are
            ' constants, so evaluating both is harmless.
            traeDatosGeneraPedido(codigoSucursal, codigoProducto, dtPedidoGenerado, IIf(codigoProducto = 0, 1, 2))
            Return dtPedidoGenerado.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los productos del prepedido.", ex)
        End Try
    End Function

    ''' <summary>
    ''' The export fetches differ only in the opcion sent to upCPedidosCab: 5 here, then 6, 7, 8, 9
    ''' and 10 in the methods below. Each replaces dtPedido with a new untyped DataTable, so its
    ''' columns come from the procedure's result.
    ''' </summary>
    Public Function fillDataPedidoNadro(ByVal folioPedido As String, ByRef dtPedido As DataTable) As Boolean
        Try
            dtPedido = New DataTable

            ' Only folioPedido and the opcion vary. The other arguments are zero codes, the
            ' current time for both dates and empty strings for status and type.
            traeDatos(folioPedido, 0, 0, Now, Now, "", "", dtPedido, 5)
            Return dtPedido.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el pedido de nadro para exportar.", ex)
        End Try
    End Function
    Public Function fillDataPedidoPromesa(ByVal folioPedido As String, ByRef dtPedido As DataTable) As Boolean
        Try
            dtPedido = New DataTable

            traeDatos(folioPedido, 0, 0, Now, Now, "", "", dtPedido, 6)
            Return dtPedido.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el pedido de Promesa para exportar.", ex)
        End Try
    End Function

    Public Function fillDataPedidoMarzam(ByVal folioPedido As String, ByRef dtPedido As DataTable) As Boolean
        Try
            dtPedido = New DataTable

            traeDatos(folioPedido, 0, 0, Now, Now, "", "", dtPedido, 7)
            Return dtPedido.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el pedido de Marzam para exportar.", ex)
        End Try
    End Function
    Public Function fillDataPedidoFanasa(ByVal folioPedido As String, ByRef dtPedido As DataTable) As Boolean
        Try
            dtPedido = New DataTable

            traeDatos(folioPedido, 0, 0, Now, Now, "", "", dtPedido, 8)
            Return dtPedido.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el pedido de Marzam para exportar.", ex)
        End Try
    End Function

    Public Function fillDataPedidoADSA(ByVal folioPedido As String, ByRef dtPedido As DataTable) As Boolean
        Try
            dtPedido = New DataTable

            traeDatos(folioPedido, 0, 0, Now, Now, "", "", dtPedido, 9)
            Return dtPedido.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el pedido de Marzam para exportar.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Last of the export fetches, sending opcion 10 with the same fixed arguments.
    ''' </summary>
    Public Function fillDataPedidoSABA(ByVal folioPedido As String, ByRef dtPedido As DataTable) As Boolean
        Try
            dtPedido = New DataTable

            traeDatos(folioPedido, 0, 0, Now, Now, "", "", dtPedido, 10)
            Return dtPedido.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el pedido de Marzam para exportar.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Fetches offer prices for one supplier/product pair into a new untyped table with option 1.
    ''' Returns whether any row came back.
    ''' </summary>
    Public Function fillDataProductoPrecioOferta(ByVal codigoProveedor As Integer, ByVal codigoProducto As Integer, ByRef dtProductoPrecio As DataTable) As Boolean
        Try
            dtProductoPrecio = New DataTable
            traeDatosProductoOferta(codigoProveedor, codigoProducto, dtProductoPrecio, 1)
            Return dtProductoPrecio.Rows.Count > 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener las ofertas para el producto.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Report query. codigoSucursal goes as SmallInt and proveedor as Text, and the Byte flags
    ''' agrupar, tipoPedido and opcion are widened to Int. Unlike the other queries it passes False
    ''' as ExecSPQuery's second argument, and it fills the caller's typed table in place.
    ''' </summary>
    Public Sub TraeDatosReportePedidosVista(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByRef DTReportePedidos As PedidosDS.ReportePedidoDTDataTable, ByVal proveedor As String, ByVal agrupar As Byte, ByVal tipoPedido As Byte, ByVal opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCReportePedidos"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.SmallInt).Value = codigoSucursal
                    .Add("@fechaInicial", SqlDbType.DateTime).Value = fechaInicial
                    .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                    .Add("@proveedor", SqlDbType.Text).Value = proveedor
                    .Add("@agrupar", SqlDbType.Int).Value = agrupar
                    .Add("@tipoPedido", SqlDbType.Int).Value = tipoPedido
                    .Add("@opcion", SqlDbType.Int).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(DTReportePedidos, False, SchemaType.Source, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer la información del reporte de devoluciones.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Default indexed property over the first header row of ldtGeneral, keyed by a campo value, so
    ''' obj(x) reads or writes that column. With no header rows, Rows(0) throws and the error is
    ''' rethrown wrapped. Later rows are never reached.
    ''' </summary>
    Default Property prUnRegistro(ByVal dato As campo) As Object
        Set(ByVal value As Object)
            Try
                ldtGeneral.Rows(0).Item(dato) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtGeneral.Rows(0).Item(dato)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Returns and replaces the header table reference itself, so setting it changes which rows
    ''' afectarBD sends on the next Guardar.
    ''' </summary>
    Property prPedidosCabDT() As PedidosDS.PedidosCabDTDataTable
        Set(ByVal value As PedidosDS.PedidosCabDTDataTable)
            Try
                ldtGeneral = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtGeneral
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Setting it swaps the table read by afectarBD's detail loop and by the daily summary calls it
    ''' makes.
    ''' </summary>
    Property prPedidosDetDT() As PedidosDS.PedidosDetDTDataTable
        Set(ByVal value As PedidosDS.PedidosDetDTDataTable)
            Try
                ldtPedidosDet = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtPedidosDet
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Setting it swaps the grid that afectarBDPrepedidos inserts from and that hayDatosPrepedido
    ''' counts.
    ''' </summary>
    Property prPrePedidosGrid() As PedidosDS.PrePedidosGridDTDataTable
        Set(ByVal value As PedidosDS.PrePedidosGridDTDataTable)
            Try
                ldtPrePedidosGrid = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtPrePedidosGrid
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

#End Region

#Region "Ticket Pedido"

    ''' <summary>
    ''' Prints an order ticket. It loads the order's rows for the configured branch, writes the
    ''' header, detail and total sections, adds a bar code and prints. With an empty folio it prints
    ''' a sample ticket from one fixed row without reading the database. DetalleTicketPedido fills
    ''' cantidadTotal through ByRef and TotalesTicketPedido then reads it, so that call order is
    ''' required.
    ''' </summary>
    Sub TicketPedido(ByVal folioPedido As String, ByVal reimpresion As Boolean, ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral)
        Try
            Dim cantidadTotal As Double = 0
            Dim clsTicket As New ModuloCatalogos.Ticket(clsConfiguracionGeneral)
            Dim numeroRenglon As Integer = 0
            Dim dsImprimir As New PedidosDS

            If folioPedido <> "" Then
                fillDataPedido(folioPedido, clsConfiguracionGeneral.prCodigoSucursal, dsImprimir.Pedido)
            Else
                With dsImprimir.Pedido
                    ' The fixed row gives the sample ticket a folio, supplier name, product and
                    ' quantity of 5. AcceptChanges leaves it unchanged.
                    .AddPedidoRow("P000000001", 1, 1, "Proveedor Conocido", Now, 1, "0000000000001", "Producto de Prueba", 5)
                    .AcceptChanges()
                End With

            End If

            EncabezadoTicketPedido(clsTicket, folioPedido, reimpresion, dsImprimir.Pedido, clsConfiguracionGeneral)
            DetalleTicketPedido(clsTicket, cantidadTotal, dsImprimir.Pedido, clsConfiguracionGeneral.prColumnasTicket)
            TotalesTicketPedido(clsTicket, cantidadTotal, clsConfiguracionGeneral.prColumnasTicket)
            If folioPedido <> "" Then
                ' The bar code carries the real folio, or the same sample folio used in the fixed
                ' row above.
                clsTicket.AnadirCodigoBarras(folioPedido)
            Else
                clsTicket.AnadirCodigoBarras("P000000001")
            End If
            clsTicket.ImprimirTicket()

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el ticket de devolución.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the ticket heading. Branch fields come from Sucursales for the configured branch and
    ''' stay empty when none is found. Supplier and date come from the first order row. With no rows
    ''' the supplier is blank and the date keeps its initial value.
    ''' </summary>
    Sub EncabezadoTicketPedido(ByVal clsTicket As ModuloCatalogos.Ticket, ByVal folioPedido As String, ByVal reimpresion As Boolean, ByVal DTPedidos As PedidosDS.PedidoDataTable, ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral)
        Try
            Dim clsSucursal As New ModuloCatalogos.Sucursales(lcnConexion)
            Dim encabezado As PedidosDS.PedidoRow
            Dim codigoProveedor As Integer = 0
            Dim nombreProveedor As String = ""
            Dim nombreSucursal As String = ""
            Dim direccionSucursal As String = ""
            Dim coloniaSucursal As String = ""
            Dim ciudadSucursal As String = ""
            Dim estadoSucursal As String = ""
            Dim telefonosSucursal As String = ""
            Dim fechaPedido As Date = New Date(1900, 1, 1)
            Dim saldoAnteriorFecha As Double = 0

            clsSucursal.FillData(clsConfiguracionGeneral.prCodigoSucursal)
            If clsSucursal.HayDatos Then
                nombreSucursal = clsSucursal.prNombreSucursal.Trim()
                direccionSucursal = clsSucursal.prDireccion.Trim()
                coloniaSucursal = clsSucursal.prColonia.Trim()
                ciudadSucursal = clsSucursal.prCiudad.Trim()
                estadoSucursal = clsSucursal.prEstado.Trim()
            End If

            If DTPedidos.Rows.Count > 0 Then
                encabezado = DTPedidos.Rows(0)
                codigoProveedor = encabezado.codigoProveedor
                nombreProveedor = ModuloCatalogos.Ticket.cambiarCaracteres(encabezado.nombreProveedor.ToUpper())
                fechaPedido = encabezado.fechaPedido
            End If

            ' The second argument is True only for the sample ticket, when there is no folio.
            clsTicket.EncabezadoTicketGeneral(reimpresion, folioPedido = "")
            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(clsTicket.centrarTexto("***   PEDIDO A PROVEEDOR   ***", clsConfiguracionGeneral.prColumnasTicket))
            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(" ")
            ' Day, abbreviated month and year in upper case, then the current culture's short time
            ' pattern, also upper case. The result is right-aligned to the ticket width.
            Dim FechaNotaVenta As String = fechaPedido.Date.ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", fechaPedido).ToUpper
            clsTicket.AnadirLineaCabeza(clsTicket.alinearTextoDerecha(FechaNotaVenta, clsConfiguracionGeneral.prColumnasTicket))
            clsTicket.AnadirLineaCabeza("PROVEEDOR: " & nombreProveedor.Trim())

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el encabezado del ticket de pedido.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the column heading and one line per order row. It resets cantidadTotal to 0 and
    ''' returns the sum of cantidadPedida through it. The width is the ticket's column count, capped
    ''' at 47.
    ''' </summary>
    Sub DetalleTicketPedido(ByVal clsTicket As ModuloCatalogos.Ticket, ByRef cantidadTotal As Double, ByVal DTPedidos As PedidosDS.PedidoDataTable, ByVal numeroColumnas As Integer)
        Try
            Dim dato As PedidosDS.PedidoRow
            Dim linea As String = ""
            Dim columnas As Integer

            columnas = clsTicket.prColumnasTicket
            If columnas > 47 Then columnas = 47
            clsTicket.AnadirLineaSubcabeza(StrDup(columnas, " "))
            ' The heading fills the width exactly: at 47 columns, 8 + 31 spaces + 8 = 47.
            clsTicket.AnadirLineaSubcabeza("PRODUCTO" & Space(columnas - 16) & "CANTIDAD")

            clsTicket.AnadirLineaSubcabeza(StrDup(columnas, "-"))

            cantidadTotal = 0

            For Each dato In DTPedidos
                With dato
                    ' Each line is the code right-aligned in 13, a space, the description padded
                    ' or cut to columns - 27, a space, and the quantity right-aligned in 12. At 47
                    ' columns that is 13 + 1 + 20 + 1 + 12 = 47. Quantities show two decimals with
                    ' separators, so 1234.5 becomes 1,234.50. A longer code or quantity keeps only
                    ' its rightmost characters.
                    linea = Strings.Right(Space(13) & .codigoRelacionado.Trim, 13) & " " & Left(.descripcionProducto.Trim & Space(columnas - 27), columnas - 27) & " " & _
                            Strings.Right((Space(12) & .cantidadPedida.ToString("#,###,##0.#0")), 12)
                    linea = linea.ToUpper()
                    linea = ModuloCatalogos.Ticket.cambiarCaracteres(linea)
                    clsTicket.AnadirElemento(linea)

                    cantidadTotal += .cantidadPedida
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el detalle del ticket de pedido.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the total between two blank lines. At the 47-column cap, 12 spaces + 22 label
    ''' characters + 13 for the right-aligned total make 47, so its right edge matches the detail
    ''' quantities.
    ''' </summary>
    Sub TotalesTicketPedido(ByVal clsTicket As ModuloCatalogos.Ticket, ByVal cantidadTotal As Double, ByVal numeroColumnas As Integer)
        Try
            Dim columnas As Integer

            columnas = clsTicket.prColumnasTicket
            If columnas > 47 Then columnas = 47

            clsTicket.AnadirTotal("")
            clsTicket.AnadirTotal(Space(columnas - 35) & "Total piezas a pedir: " & _
                                  Right(Space(13) & cantidadTotal.ToString("##,###,##0.#0"), 13))
            clsTicket.AnadirTotal("")

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir los totales del ticket de pedido.", ex)
        End Try
    End Sub

#End Region

End Class
