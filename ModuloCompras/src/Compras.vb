' Loads, edits and saves purchases for a branch and supplier. The header rows live in the
' inherited ldtGeneral and the detail rows in ldtComprasDet; both are filled through the inherited
' traeDatos and written row by row through afectarBD overloads chosen by each row's RowState.
' Every query reuses the Command and DataAdapter of lcnConexion, clearing and rebuilding
' parameters each time, so calls on one connection must not interleave. Guardar wraps the private
' afectarBD in an optional transaction. That pass writes header and details, posts stock, updates
' orders, supplier balance and conResumenDiarioMovimientos, then saves a bonus credit note through
' pclsBonificacionesNC and lot stock through InventariosLote. Report queries and price updates are
' separate helpers on the same connection.
Imports ProyectoBase
Imports Torvavan.ConexionSQL
Imports ModuloInventarios

Partial Public Class Compras
    Inherits ProyectoBase.ClaseBase



    ''' <summary>
    ''' Appends one blank header row to ldtGeneral, cast to the typed header table, with empty
    ''' strings and zeros, Now as the first date and 1/1/1900 as the second. The prUnRegistro
    ''' indexer can then set fields on row 0. The cast throws if ldtGeneral is not a
    ''' ComprasCabDTDataTable.
    ''' </summary>
    Public Sub addItem() 'Agrega un nuevo pedido
        Try
            With CType(ldtGeneral, ComprasDS.ComprasCabDTDataTable)
                .AddComprasCabDTRow("", 0, 0, "", Now, #1/1/1900#, "", "", 0, 0, 0, 0, "", "", "", "", "", "")
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the detail table with a new empty instance instead of clearing it, so a table
    ''' reference handed out earlier through prCOmprasDetDT keeps its old rows. pclsBonificacionesNC
    ''' must already be set, or the call fails. Overloads with the base signature hides the base
    ''' method, so callers typed as ClaseBase run only the base version.
    ''' </summary>
    Public Overloads Sub limpiarDatos() 'Inicializar los datos
        Try
            MyBase.limpiarDatos()
            ldtComprasDet = New ComprasDS.ComprasDetDTDataTable
            pclsBonificacionesNC.limpiarDatos()
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos de las compras", ex)
        End Try
    End Sub
#Region "Traer Datos"
    ''' <summary>
    ''' Returns a fresh ComprasDS for listing and leaves ldtGeneral and ldtComprasDet untouched. How
    ''' the filters combine and what opcion selects are decided by dbo.upCCompras.
    ''' </summary>
    Public Function FillData(ByVal fechaInicial As Date, ByVal fechafinal As Date, ByVal codigoProveedor As Integer, ByVal codigoSucursal As Integer, ByVal folioCompra As String, ByVal documento As String, ByVal opcion As Integer) As ComprasDS
        Try
            Return ConfiguraListadoCompras(fechaInicial, fechafinal, codigoProveedor, codigoSucursal, folioCompra, documento, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function


    ''' <summary>
    ''' Loads one purchase by document, branch and supplier into ldtGeneral after a full reset, then
    ''' loads its details. Returns False when no header matches, and the detail table stays the
    ''' empty one that limpiarDatos created.
    ''' </summary>
    Public Function FillData(ByVal documento As String, ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer) As Boolean
        Dim resultado As Boolean
        Try
            limpiarDatos()
            traeDatos("comComprasCab", "upCComprasCab", ldtGeneral, 1, "documento", documento, "codigoSucursal", codigoSucursal, "codigoProveedor", codigoProveedor)


            If ldtGeneral.Rows.Count > 0 Then
                ' Details are fetched by the folio of the first header row only, so if several
                ' headers match, the details of the others are not loaded.
                traeDatos("comComprasDet", "upCComprasDet", ldtComprasDet, 1, "folioCompra", CType(ldtGeneral, ComprasDS.ComprasCabDTDataTable)(0).folioCompra, "codigoSucursal", codigoSucursal)
            End If

            resultado = (ldtGeneral.Rows.Count > 0)

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de la compra", ex)
        End Try
        Return resultado
    End Function

    ''' <summary>
    ''' dbo.upCCompras returns two result sets into a new dataset: the first (Table) goes to
    ''' ListadoComprasCab and the second (Table1) to ListadoComprasDet.
    ''' </summary>
    Private Function ConfiguraListadoCompras(ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal codigoProveedor As Integer, ByVal codigoSucural As Integer, ByVal folioCompra As String, ByVal documento As String, ByVal opcion As Integer) As ComprasDS
        Try
            Dim ldtTemporal As New ComprasDS
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    ' The Command is shared by every query on lcnConexion, so parameters left by
                    ' the previous call must go before new ones are added.
                    .Parameters.Clear()
                    .CommandText = "dbo.upCCompras"
                    With .Parameters
                        .Add("@fechaInicial", SqlDbType.DateTime).Value = fechaInicial
                        .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                        .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucural
                        ' folioCompra is sized VarChar(10) and documento VarChar(12); SqlParameter
                        ' truncates longer strings to these sizes when sending.
                        .Add("folioCompra", SqlDbType.VarChar, 10).Value = folioCompra
                        .Add("documento", SqlDbType.VarChar, 12).Value = documento
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With


                .DataAdapter.SelectCommand = .Command
                ' The DataAdapter is shared as well, so mappings left by another query are removed
                ' first; otherwise they could route the result sets into the wrong tables.
                .DataAdapter.TableMappings.Clear()
                .DataAdapter.TableMappings.Add(New System.Data.Common.DataTableMapping("Table", ldtTemporal.ListadoComprasCab.TableName))
                .DataAdapter.TableMappings.Add(New System.Data.Common.DataTableMapping("Table1", ldtTemporal.ListadoComprasDet.TableName))

                .ExecSPQuery(ldtTemporal, True, True)
                Return ldtTemporal
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el stored de consulta de VentasDet.", ex)
        End Try

    End Function

    ''' <summary>
    ''' Runs dbo.upCComprasReporte into a new untyped DataTable whose columns are whatever the
    ''' procedure returns. The agrupador, department, IVA, product, tracking and expiry values are
    ''' sent as SmallInt, so Integer values outside -32768 to 32767 fail when the command executes.
    ''' </summary>
    Public Function traeDatosReporteCompras(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal folioCompra As String, ByVal agrupador1 As Integer, ByVal agrupador2 As Integer, ByVal agrupador3 As Integer, ByVal codigoDepartamento As Integer, ByVal gravaIVA As Integer, ByVal codigoproducto As Integer, ByVal seguimiento As Integer, ByVal tipoproducto As String, ByVal codigousuario As String, ByVal caducidad As Integer, ByVal opcion As Integer) As DataTable
        Try
            Dim dt As New DataTable
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .CommandText = "dbo.upCComprasReporte"
                    With .Parameters
                        .Clear()
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                        .Add("@fechaInicio", SqlDbType.DateTime).Value = fechaInicial
                        .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                        .Add("@folioCompra", SqlDbType.Char, 10).Value = folioCompra
                        .Add("@agrupador1", SqlDbType.SmallInt).Value = agrupador1
                        .Add("@agrupador2", SqlDbType.SmallInt).Value = agrupador2
                        .Add("@agrupador3", SqlDbType.SmallInt).Value = agrupador3
                        .Add("@codigoDepartamento", SqlDbType.SmallInt).Value = codigoDepartamento
                        .Add("@gravaIVA", SqlDbType.SmallInt).Value = gravaIVA
                        .Add("@codigoProducto", SqlDbType.SmallInt).Value = codigoproducto
                        .Add("@seguimiento", SqlDbType.SmallInt).Value = seguimiento
                        .Add("@tipoProducto", SqlDbType.VarChar, 3).Value = tipoproducto
                        .Add("@codigoUsuario", SqlDbType.VarChar, 5).Value = codigousuario
                        .Add("@caducidad", SqlDbType.SmallInt).Value = caducidad
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With
                .ExecSPQuery(dt, True)
                traeDatosReporteCompras = dt
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del reporte de compras.", ex)
        End Try
    End Function


    ''' <summary>
    ''' Sends the same procedure and parameters as traeDatosReporteCompras, but fills the caller's
    ''' typed ReporteComprasVistaDT table through the one-argument ExecSPQuery instead of returning
    ''' a new table. Keep the two parameter lists in step when the procedure changes.
    ''' </summary>
    Public Sub traeDatosReporteComprasVista(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal folioCompra As String, ByVal agrupador1 As Integer, ByVal agrupador2 As Integer, ByVal agrupador3 As Integer, ByVal codigoDepartamento As Integer, ByVal gravaIVA As Integer, ByVal codigoproducto As Integer, ByVal seguimiento As Integer, ByVal tipoproducto As String, ByVal codigousuario As String, ByVal caducidad As Integer, ByVal opcion As Integer, ByRef DTReporteCompras As ComprasDS.ReporteComprasVistaDTDataTable)
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .CommandText = "dbo.upCComprasReporte"
                    With .Parameters
                        .Clear()
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                        .Add("@fechaInicio", SqlDbType.DateTime).Value = fechaInicial
                        .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                        .Add("@folioCompra", SqlDbType.Char, 10).Value = folioCompra
                        .Add("@agrupador1", SqlDbType.SmallInt).Value = agrupador1
                        .Add("@agrupador2", SqlDbType.SmallInt).Value = agrupador2
                        .Add("@agrupador3", SqlDbType.SmallInt).Value = agrupador3
                        .Add("@codigoDepartamento", SqlDbType.SmallInt).Value = codigoDepartamento
                        .Add("@gravaIVA", SqlDbType.SmallInt).Value = gravaIVA
                        .Add("@codigoProducto", SqlDbType.SmallInt).Value = codigoproducto
                        .Add("@seguimiento", SqlDbType.SmallInt).Value = seguimiento
                        .Add("@tipoProducto", SqlDbType.VarChar, 3).Value = tipoproducto
                        .Add("@codigoUsuario", SqlDbType.VarChar, 5).Value = codigousuario
                        .Add("@caducidad", SqlDbType.SmallInt).Value = caducidad
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With
                .ExecSPQuery(DTReporteCompras)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del reporte de compras.", ex)
        End Try
    End Sub

#End Region

#Region "Facturas"
    ''' <summary>
    ''' Fills the table the caller passed and reports whether any row came back. A DataTable is a
    ''' reference type, so the caller sees the rows even though the parameter is ByVal.
    ''' </summary>
    Public Function fillDataFacturas(ByVal documento As String, ByVal codigoSucursal As Integer, ByVal DTFacturas As ComprasDS.FacturaDTDataTable, ByVal Opcion As Integer) As Boolean
        Try
            TraeDatosFactura(codigoSucursal, documento, DTFacturas, Opcion)
            Return DTFacturas.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del pedido.", ex)
        End Try
    End Function

    ''' <summary>
    ''' The table is cleared before the query, so rows from a previously loaded document do not mix
    ''' with the new ones. The same instance is filled and returned.
    ''' </summary>
    Private Function TraeDatosFactura(ByVal codigoSucursal As Integer, ByVal documento As String, ByRef DTFactura As ComprasDS.FacturaDTDataTable, ByVal Opcion As Integer) As ComprasDS.FacturaDTDataTable
        Try
            DTFactura.Clear()
            With lcnConexion.Command
                .CommandText = "dbo.upCFacturas"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@documento", SqlDbType.VarChar, 12).Value = documento
                    .Add("@opcion", SqlDbType.Int).Value = Opcion
                End With

            End With
            lcnConexion.ExecSPQuery(DTFactura)

            'Camposs del grid de factura en modo Update
            DTFactura.Columns(0).ReadOnly = False
            ' Columns are made writable by position, so reordering the typed table's columns
            ' changes which fields the grid can edit.
            DTFactura.Columns(1).ReadOnly = False
            DTFactura.Columns(2).ReadOnly = False
            DTFactura.Columns(3).ReadOnly = False

            Return DTFactura
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos", ex)
        End Try
    End Function

#End Region

#Region "Guardar"
    ''' <summary>
    ''' With UsaTransaccionInterna True, the whole save runs in its own transaction: it commits only
    ''' if afectarBD returns without throwing and rolls back otherwise. Pass False when the caller
    ''' already holds a transaction on this connection, as afectarBD does for BonificacionesNC and
    ''' InventariosLote. afectarBD either returns True or throws, so this method yields True or an
    ''' exception.
    ''' </summary>
    Public Function Guardar(ByVal UsaTransaccionInterna As Boolean, ByVal codigoUsuario As String, ByVal dtExistenciasLote As InventariosLoteDS.ExistenciasLoteDTDataTable) As Boolean 'Guardar datos
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Dim resultado As Boolean

            resultado = afectarBD(codigoUsuario, dtExistenciasLote)

            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If
            Return resultado
        Catch ex As Exception
            If UsaTransaccionInterna Then
                ' The rollback runs before the error is wrapped, so the partial writes are undone
                ' before the caller sees the exception.
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el pedido", ex)
        End Try
    End Function

    ''' <summary>
    ''' Writes the loaded purchase in one pass and either returns True or throws. The order is
    ''' headers, then each detail row, then the bonus credit note, then lot stock. The detail loop
    ''' depends on intcodigoProveedor and strFoliosPedidos as the header loop left them, meaning
    ''' from the last header processed. Supplier name, laboratory and RFC are read from header row 0
    ''' before anything is written, so an empty ldtGeneral throws at once.
    ''' </summary>
    Private Overloads Function afectarBD(ByVal codigoUsuario As String, ByVal dtExistenciasLote As InventariosLoteDS.ExistenciasLoteDTDataTable) As Boolean
        Try
            Dim lclsFolios As New ModuloCatalogos.Folios(lcnConexion)
            Dim lclsInventarios As New Inventarios(lcnConexion)

            ' A new BonificacionesNC is created on every save, so its detail rows hold only the
            ' bonuses computed in this pass.
            pclsBonificacionesNC = New BonificacionesNC(lcnConexion)

            Dim lstrClase As String = ""
            Dim lintIndice, lintConsecutivoNCBonificacion As Integer
            Dim dblprECIO, dblimporteBonificacion, dblimporteIVABonificacion, dblimporteBonificacionDET, dblimporteIVABonificacionDET As Double
            Dim ldtFechaActual As Date = FechaActual(uTipoFecha.Fecha)
            Dim dtBonificacionNC As ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
            dblimporteBonificacion = 0
            dblimporteIVABonificacion = 0
            dblimporteBonificacionDET = 0
            dblimporteIVABonificacionDET = 0
            lintConsecutivoNCBonificacion = 0

            Dim intcodigoProveedor As Integer = 0
            Dim DtFechaCompra As Date = FechaActual(uTipoFecha.Fecha)
            ' These values are converted straight to String, so a DBNull in any of these columns
            ' throws before any write.
            Dim strnombreProveedor As String = ldtGeneral.Rows(0).Item("nombreProveedor")
            ' This value is replaced for each detail row further down before it is ever sent.
            Dim strLaboratorio As String = ldtGeneral.Rows(0).Item("descripcionLaboratorio")
            Dim strRFCProveedor As String = ldtGeneral.Rows(0).Item("RFCProveedor")
            Dim lstrFolioCompras, lstrFolioMovLote As String
            Dim strFoliosPedidos As String = ""
            ' Both folios are drawn once per save. Every header and detail row written gets the
            ' same purchase folio; deleted rows are removed under their own. All stock movements
            ' and the lot save share the movement folio.
            lstrFolioCompras = lclsFolios.GeneraFolio(21)
            lstrFolioMovLote = lclsFolios.GeneraFolio(1)
            For Each myrowCab As ComprasDS.ComprasCabDTRow In ldtGeneral.Rows
                With CType(myrowCab, ComprasDS.ComprasCabDTRow)
                    ' Deleted rows cannot be edited, so only live rows get the new folio.
                    ' Assigning it turns an Unchanged row into Modified, which sends it to the
                    ' upMComprasCab branch below.
                    If .RowState <> DataRowState.Deleted Then .folioCompra = lstrFolioCompras
                    If .RowState = DataRowState.Added Then
                        lstrClase = "upIComprasCab"
                        lintIndice = 0
                    ElseIf .RowState = DataRowState.Deleted Then
                        lstrClase = "upEComprasCab"
                        lintIndice = 1
                        ' A deleted row exposes only its Original version, so every value is read
                        ' from that version and the row is removed under its old folio. Continue
                        ' For then skips the order and supplier updates for it.
                        afectarBD("comComprasCab", lstrClase, "", lintIndice, "folioCompra", .Item("folioCompra", DataRowVersion.Original), "codigoSucursal", .Item("codigoSucursal", DataRowVersion.Original),
                                 "codigoProveedor", .Item("codigoProveedor", DataRowVersion.Original), "documento", .Item("documento", DataRowVersion.Original), "fechaCompra", .Item("fechaCompra", DataRowVersion.Original),
                                 "fechaDocumento", .Item("fechaDocumento", DataRowVersion.Original), "folioPedido", .Item("folioPedido", DataRowVersion.Original), "folioRecepcion", .Item("folioRecepcion", DataRowVersion.Original),
                                 "subTotal", .Item("subTotal", DataRowVersion.Original), "importeOferta", .Item("importeOferta", DataRowVersion.Original), "importeFinanciero", .Item("importeFinanciero", DataRowVersion.Original),
                                 "importeIVA", .Item("importeIVA", DataRowVersion.Original), "estatus", .Item("estatus", DataRowVersion.Original), "tipoCompra", .Item("tipoCompra", DataRowVersion.Original), "folioFactura", .Item("folioFactura", DataRowVersion.Original))
                        Continue For
                    ElseIf .RowState = DataRowState.Modified Then
                        lstrClase = "upMComprasCab"
                        lintIndice = 1
                    End If
                    ' lstrClase and lintIndice come from the branch above, and inserts and updates
                    ' send the same column list.
                    afectarBD("comComprasCab", lstrClase, "", lintIndice, "folioCompra", lstrFolioCompras, "codigoSucursal", .codigoSucursal,
                             "codigoProveedor", .codigoProveedor, "documento", .documento, "fechaCompra", .fechaCompra,
                             "fechaDocumento", .fechaDocumento, "folioPedido", .folioPedido, "folioRecepcion", .folioRecepcion,
                             "subTotal", .subTotal, "importeOferta", .importeOferta, "importeFinanciero", .importeFinanciero,
                             "importeIVA", .importeIVA, "estatus", .estatus, "tipoCompra", .tipoCompra, "folioFactura", .folioFactura)

                    ' A purchase tied to an order marks that order header with estatus S and the
                    ' purchase date. Its folio is kept so that each detail below updates the
                    ' matching order line.
                    If .folioPedido <> "" Then
                        afectarBD("pedPedidosCab", "upMPedidosCab", "", 2, "folioPedido", .folioPedido, "codigoSucursal", .codigoSucursal, "codigoProveedor", .codigoProveedor,
                                  "fechaPedido", .fechaCompra, "estatus", "S")
                        strFoliosPedidos = .folioPedido
                    End If
                    ' Sends the purchase net total as saldo; for example subTotal 1000,
                    ' importeOferta 50, importeFinanciero 20 and importeIVA 148 give 1000 - 50 -
                    ' 20 + 148 = 1078. How the stored balance uses this value is up to
                    ' upMProveedores.
                    afectarBD("catProveedoresCat", "upMProveedores", "", 2, "codigoProveedor", .codigoProveedor,
                              "saldo", .subTotal - .importeOferta - .importeFinanciero + .importeIVA)
                    intcodigoProveedor = .codigoProveedor
                End With
            Next
            ' Deleted rows are written and then skipped. Every other row, Unchanged ones included,
            ' goes through the bonus lookup, laboratory lookup, summary and order-line updates,
            ' while stock is posted only for Added rows.
            For Each myrow As ComprasDS.ComprasDetDTRow In ldtComprasDet
                With CType(myrow, ComprasDS.ComprasDetDTRow)
                    If .RowState = DataRowState.Added Then
                        lstrClase = "upIComprasDet"
                        lintIndice = 0
                    ElseIf .RowState = DataRowState.Deleted Then
                        lstrClase = "upEComprasDet"
                        lintIndice = 1
                        ' Like deleted headers, a deleted detail is removed using only its
                        ' Original values, including its old folio.
                        afectarBD("comComprasDet", lstrClase, "", lintIndice, "folioCompra", .Item("folioCompra", DataRowVersion.Original), "codigoSucursal", .Item("codigoSucursal", DataRowVersion.Original), "codigoProducto", .Item("codigoProducto", DataRowVersion.Original),
                                  "renglon", .Item("renglon", DataRowVersion.Original), "codigoRelacionado", .Item("codigoRelacionado", DataRowVersion.Original), "cantidadCompra", .Item("cantidadCompra", DataRowVersion.Original), "cantidadDevuelta", .Item("cantidadDevuelta", DataRowVersion.Original),
                                  "cantidadPedida", .Item("cantidadPedida", DataRowVersion.Original), "cantidadSurtida", .Item("cantidadSurtida", DataRowVersion.Original), "precioUnitario", .Item("precioUnitario", DataRowVersion.Original), "porcentajeOferta", .Item("porcentajeOferta", DataRowVersion.Original),
                                  "importeOferta", .Item("importeOferta", DataRowVersion.Original), "porcentajeFinanciero", .Item("porcentajeFinanciero", DataRowVersion.Original), "importeFinanciero", .Item("importeFinanciero", DataRowVersion.Original), "codigoTasaIVA", .Item("codigoTasaIVA", DataRowVersion.Original),
                                  "porcentajeTasaIVA", .Item("porcentajeTasaIVA", DataRowVersion.Original), "importeTasaIVA", .Item("importeTasaIVA", DataRowVersion.Original))
                        Continue For
                    ElseIf .RowState = DataRowState.Modified Then
                        lstrClase = "upMComprasDet"
                        lintIndice = 1
                    End If
                    ' An Unchanged row falls through with lstrClase and lintIndice left over from
                    ' the previous row, and this guard keeps it from being sent again.
                    If .RowState <> DataRowState.Unchanged Then
                        afectarBD("comComprasDet", lstrClase, "", lintIndice, "folioCompra", lstrFolioCompras, "codigoSucursal", .codigoSucursal, "codigoProducto", .codigoProducto,
                                  "renglon", .renglon, "codigoRelacionado", .codigoRelacionado, "cantidadCompra", .cantidadCompra, "cantidadDevuelta", .cantidadDevuelta,
                                  "cantidadPedida", .cantidadPedida, "cantidadSurtida", .cantidadSurtida, "precioUnitario", .precioUnitario, "porcentajeOferta", .porcentajeOferta,
                                  "importeOferta", .importeOferta, "porcentajeFinanciero", .porcentajeFinanciero, "importeFinanciero", .importeFinanciero, "codigoTasaIVA", .codigoTasaIVA,
                                  "porcentajeTasaIVA", .porcentajeTasaIVA, "importeTasaIVA", .importeTasaIVA)
                    End If

                    ' A fresh table per row keeps an earlier product's bonus from being read as
                    ' this one's. The bonus is reset to zero, so a product without a bonus is
                    ' posted at its full net price.
                    dtBonificacionNC = New ComprasDS.ProductosProveedoresBonificacionNCDTDataTable
                    dblimporteBonificacionDET = 0
                    If FillDataBonificacionNC(ldtFechaActual, intcodigoProveedor, .codigoProducto, dtBonificacionNC) Then
                        ' Example: precioUnitario 100, importeOferta 10, importeFinanciero 5 and
                        ' porcentajeBonificacion 4 give (100 - 10 - 5) * 0.04 = 3.4 per unit. With
                        ' porcentajeTasaIVA 16 the IVA is 3.4 * 0.16 = 0.544. Only the first bonus
                        ' row returned is used.
                        dblimporteBonificacionDET = (.precioUnitario - .importeOferta - .importeFinanciero) * (dtBonificacionNC(0).porcentajeBonificacion / 100)
                        dblimporteIVABonificacionDET = dblimporteBonificacionDET * (.porcentajeTasaIVA / 100)
                        ' The line number is lintConsecutivoNCBonificacion + 1, which counts every
                        ' non-deleted detail seen so far, bonus or not. Note lines can therefore
                        ' skip numbers: bonuses on only the first and third details get 1 and 3.
                        pclsBonificacionesNC.prBonificacionesNCDet.AddBonificacionesNCDetDTRow("", .codigoSucursal, .codigoProducto, lintConsecutivoNCBonificacion + 1, .codigoRelacionado, .cantidadCompra,
                                                                                                    dblimporteBonificacionDET, dtBonificacionNC(0).porcentajeBonificacion,
                                                                                                    .porcentajeTasaIVA, dblimporteIVABonificacionDET)
                        ' Note totals multiply the per-unit amounts by cantidadCompra; for example
                        ' 3.4 for 10 units adds 34 to importeBonificacion.
                        dblimporteBonificacion += dblimporteBonificacionDET * .cantidadCompra
                        dblimporteIVABonificacion += dblimporteIVABonificacionDET * .cantidadCompra
                    End If
                    ' Net unit cost used for stock and the summary. With the figures above it is
                    ' 100 - 10 - 5 - 3.4 = 81.6, or 85 when there is no bonus.
                    dblprECIO = (.precioUnitario - .importeOferta - .importeFinanciero) - dblimporteBonificacionDET
                    ' Only new detail rows move stock, so saving a purchase that was loaded and
                    ' left unchanged does not post its quantities again.
                    If .RowState = DataRowState.Added Then
                        lclsInventarios.AfectarInventario(lstrFolioMovLote, .codigoProducto, .codigoSucursal, DtFechaCompra, Inventarios.TipoMovimiento.Compra, lstrFolioCompras, .codigoRelacionado,
                                                          .renglon, .cantidadCompra, dblprECIO, codigoUsuario)
                    End If


                    ' ldtLabs and lclsLaboratorios are class fields. The table is replaced per
                    ' product, and the second column of its first row becomes the laboratory text;
                    ' an empty result gives an empty string.
                    ldtLabs = New ModuloCatalogos.LaboratoriosDS.LaboratoriosGridDTDataTable
                    lclsLaboratorios.fillData(CInt(.codigoProducto), ldtLabs, 4)
                    If ldtLabs.Rows.Count > 0 Then
                        strLaboratorio = ldtLabs(0).Item(1).ToString
                    Else
                        strLaboratorio = ""
                    End If


                    ' precioCompra is the net unit cost plus importeTasaIVA, for example 81.6 +
                    ' 13.6 = 95.2. The extra supplier slots and numeroLicencia are sent empty, and
                    ' fecha is taken from Now.Date rather than ldtFechaActual.
                    afectarBD("conResumenDiarioMovimientos", "upConcetrardoInformacion", "", 4, "numeroLicencia", "", "fecha", Now.Date,
                              "codigoRelacionado", .codigoRelacionado, "descripcionProducto", .descripcionProducto,
                              "cantidadVendida", 0, "cantidadDevueltaVenta", 0, "cantidadPedida", 0, "cantidadCompra", .cantidadCompra, "cantidadDevueltaCompra", 0,
                              "precioCompra", dblprECIO + .importeTasaIVA, "proveedor1", strnombreProveedor, "RFCProveedor1", strRFCProveedor, "cantidadProveedor1", 0,
                              "proveedor2", "", "RFCProveedor2", "", "cantidadProveedor2", 0, "proveedor3", "", "RFCProveedor3", "", "cantidadProveedor3", 0,
                              "proveedor4", "", "RFCProveedor4", "", "cantidadProveedor4", 0, "proveedor5", "", "RFCProveedor5", "", "cantidadProveedor5", 0,
                              "laboratorioVenta", "", "laboratorioCompra", strLaboratorio, "precioFarmacia", .precioUnitario)
                    ' strFoliosPedidos holds the order folio of the last header that had one, so
                    ' every detail line is applied to that single order.
                    If strFoliosPedidos <> "" Then
                        afectarBD("pedPedidosDet", "upMPedidosDet", "", 1, "folioPedido", strFoliosPedidos, "codigoSucursal", .codigoSucursal,
                                  "codigoProducto", .codigoProducto, "cantidadSurtida", .cantidadSurtida, "estatus", "S")
                    End If
                    ' This counter runs once for each non-deleted detail row, whether or not that
                    ' product had a bonus.
                    lintConsecutivoNCBonificacion += 1
                End With
            Next

            ' A note is saved only when at least one product earned a bonus. Its header is added
            ' if the object has none, and its totals are the sums built in the loop.
            If pclsBonificacionesNC.prBonificacionesNCDet.Rows.Count > 0 Then
                With pclsBonificacionesNC
                    If .hayDatos = False Then
                        .addItem()
                    End If
                    ' folioBonificacion and folioNota are sent empty; any value they end up with
                    ' is assigned by BonificacionesNC.
                    pclsBonificacionesNC(BonificacionesNC.campo.folioBonificacion) = ""
                    pclsBonificacionesNC(BonificacionesNC.campo.codigoSucursal) = ldtGeneral.Rows(0).Item("codigoSucursal")

                    pclsBonificacionesNC(BonificacionesNC.campo.codigoProveedor) = ldtGeneral.Rows(0).Item("codigoProveedor")
                    pclsBonificacionesNC(BonificacionesNC.campo.fechaBonificacion) = ldtFechaActual
                    ' Header row 0 already carries the new purchase folio stamped by the header
                    ' loop, so the note refers to the new purchase.
                    pclsBonificacionesNC(BonificacionesNC.campo.folioCompra) = ldtGeneral.Rows(0).Item("folioCompra")
                    pclsBonificacionesNC(BonificacionesNC.campo.documento) = ldtGeneral.Rows(0).Item("documento")

                    pclsBonificacionesNC(BonificacionesNC.campo.importeBonificacion) = dblimporteBonificacion
                    pclsBonificacionesNC(BonificacionesNC.campo.estatus) = "V"
                    pclsBonificacionesNC(BonificacionesNC.campo.folioNota) = ""
                    pclsBonificacionesNC(BonificacionesNC.campo.importeIVA) = dblimporteIVABonificacion
                    ' False makes the note save inside the transaction Guardar may have opened.
                    ' Any error propagates, and in that case rolls back the purchase as well.
                    .Guardar(False, codigoUsuario)
                End With
            End If

            ' Lot movements are saved only when the caller passed rows, under the same movement
            ' folio. A False result becomes an exception carrying the text InventariosLote left in
            ' strfolioLotes, or a generic message if there is none, so an enclosing transaction
            ' rolls back.
            If dtExistenciasLote.Rows.Count > 0 Then
                Dim strfolioLotes As String = ""
                Dim clsInvLot As New InventariosLote(lcnConexion)
                clsInvLot.prDTinventariosLotes = dtExistenciasLote
                If Not clsInvLot.Guardar(False, InventariosLote.uTipoMovimiento.Compra, lstrFolioMovLote, strfolioLotes) Then
                    If strfolioLotes.Length > 0 Then
                        Throw New Exception(strfolioLotes)
                    Else
                        Throw New Exception("Error al tratar de guardar los movimientos de inventario lote")
                    End If
                End If
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de Afectar la DB de Compras Cab y Det", ex)
        End Try
    End Function

#End Region

#Region "Afectar Precio/Ofertas"
    ''' <summary>
    ''' Converts each row's four prices to per-unit prices by dividing by the product's unidad, then
    ''' saves them; for example a precioPublico of 120 with unidad 12 becomes 10. Products that are
    ''' not found use unit 1, so their prices stay the same. The caller's rows are changed in place.
    ''' Any error, including one during the save, returns False instead of throwing.
    ''' </summary>
    Public Function AfectarPrecioProductos(ByVal opcion As Integer, ByVal dtProductosPrecios As ComprasDS.productosPrecioDTDataTable) As Boolean
        Try
            Dim lclsproductos As New ModuloCatalogos.Productos(lcnConexion)
            Dim unidad As Short
            With dtProductosPrecios
                For i As Integer = 0 To .Rows.Count - 1
                    With .Item(i)
                        ' The product is looked up by codigoRelacionado, and the unidad of its
                        ' first code row is used.
                        If lclsproductos.fillData(.codigoRelacionado) Then
                            unidad = lclsproductos.prProductosCodigosDT(0).unidad
                        Else
                            unidad = 1
                        End If
                        .precio2 = .precio2 / unidad
                        .precioEspecial = .precioEspecial / unidad
                        .precioNeto = .precioNeto / unidad
                        .precioPublico = .precioPublico / unidad
                    End With
                Next
            End With

            If GuardaPreciosProductos(opcion, dtProductosPrecios) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Makes one upMProductosPrecios call per row, rebuilding the parameters on the shared command
    ''' each time. No transaction is opened here, so rows saved before a failure stay saved unless
    ''' the caller holds a transaction. A failure returns False instead of throwing.
    ''' </summary>
    Private Function GuardaPreciosProductos(ByVal opcion As Integer, ByVal dtProductosPrecios As ComprasDS.productosPrecioDTDataTable) As Boolean 'Guarda los datos de la tabla Cat_Productos
        Try
            With lcnConexion
                For Each myRow As ComprasDS.productosPrecioDTRow In dtProductosPrecios
                    With .Command
                        .CommandType = CommandType.StoredProcedure
                        .CommandText = "dbo.upMProductosPrecios"
                        With .Parameters
                            .Clear()
                            .Add("@codigoProducto", SqlDbType.Int).Value = myRow.codigopProducto
                            .Add("@precioFinalVenta", SqlDbType.Money).Value = myRow.precio2
                            .Add("@precioPublicoVenta", SqlDbType.Money).Value = myRow.precioPublico
                            .Add("@precioFarmaciaCompra", SqlDbType.Money).Value = myRow.precioNeto
                            .Add("@precioEspecial", SqlDbType.Money).Value = myRow.precioEspecial
                            .Add("@opcion", SqlDbType.Int).Value = opcion

                        End With
                    End With
                    lcnConexion.ExecSPNonQuery()
                Next
            End With

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region "Bonificaciones Notas de Credito"

    ''' <summary>
    ''' Fills the caller's table with bonus rows for the given supplier, product and date and
    ''' reports whether any exist. afectarBD calls this once per detail row and reads only the first
    ''' row.
    ''' </summary>
    Public Function FillDataBonificacionNC(ByVal fecha As Date, ByVal codigoProveedor As Integer, ByVal codigoProducto As Integer, ByRef dtBonificacionNC As ComprasDS.ProductosProveedoresBonificacionNCDTDataTable) As Boolean
        Try

            traeDatos("catProductosProveedoresBonificacionNC", "upCProductosProveedoresBonificacionNC", dtBonificacionNC, 1,
                      "fecha", fecha, "codigoProveedor", codigoProveedor, "codigoProducto", codigoProducto)
            Return dtBonificacionNC.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de Bonificaciones", ex)
        End Try
    End Function

#End Region

#Region "Propiedades"
    ''' <summary>
    ''' Default indexer over header row 0. The campo value is treated as a column position, so the
    ''' enum order must match the header table's columns. addItem or a successful FillData must come
    ''' first; with no rows the access throws.
    ''' </summary>
    Default Public Property prUnRegistro(ByVal dato As campo) As Object
        Get
            Try
                Return ldtGeneral.Rows(0).Item(dato)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Object)
            Try
                ldtGeneral.Rows(0).Item(dato) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Exposes the detail table itself, and a table assigned here is what afectarBD saves.
    ''' limpiarDatos swaps in a new instance, so a caller holding the old reference stops seeing the
    ''' class's detail rows.
    ''' </summary>
    Public Property prCOmprasDetDT() As ComprasDS.ComprasDetDTDataTable
        Get
            Try
                Return ldtComprasDet
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As ComprasDS.ComprasDetDTDataTable)
            Try
                ldtComprasDet = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

#End Region
End Class
