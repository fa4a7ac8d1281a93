' Handles data access for a supplier catalogue and the payables work around it: loading and saving
' supplier rows, credit notes, payments to suppliers and their cancellation. Every query and write
' goes through the shared connection lcnConexion, either directly through its command object,
' which each method resets, or through the inherited traeDatos and afectarBD helpers. Those
' helpers take a table name, a procedure name and name/value pairs. Results are kept in typed
' ProveedoresDS tables that the properties expose, and prUnRegistro reads and writes the first
' supplier row. For payments, FillData(codigoProveedor, codigoSucursal) must run first: it loads
' the purchases and notes and makes pago and aplicar editable, and GuardarPago then writes them.
' Each public save takes UsaTransaccionInterna; when it is True the method begins, commits and
' rolls back its own transaction, and otherwise the caller's transaction covers the writes.
Partial Public Class Proveedores
    Inherits ProyectoBase.ClaseBase

#Region "Funciones y Procedimiento Privados"

    ''' <summary>
    ''' Writes pending changes in ldtGeneral according to row state. Added rows go through
    ''' upIProveedores with option 0, modified rows through upMProveedores with option 1, and
    ''' deleted rows through upEProveedores with only their original code. Unchanged rows are
    ''' skipped. Any failure is rethrown wrapped so that Guardar can roll back, and the function
    ''' returns True whenever the loop completes.
    ''' </summary>
    Private Overloads Function afectarBD() As Boolean
        Try
            Dim loRow As ProveedoresDS.ProveedoresDTRow
            Dim lwRes As Integer
            Dim lsProcALeerFolio As String = ""
            Dim lsParametroAReturn As String = ""
            Dim liOpcion As Integer

            lsProcALeerFolio = ""
            lsParametroAReturn = ""
            ' Values are reset only once; a row that matches none of the states below
            ' is skipped.
            For Each loRow In ldtGeneral.Rows
                With loRow
                    ' A deleted row can only be read in its original version: upEProveedores gets
                    ' its code.
                    If .RowState = DataRowState.Deleted Then
                        afectarBD("catProveedoresCat", "upEProveedores", "", 1, "codigoProveedor", .Item("codigoProveedor", DataRowVersion.Original))
                        Continue For
                    End If
                    If .RowState = DataRowState.Added Then
                        lsProcALeerFolio = "upIProveedores"
                        lsParametroAReturn = "codigoProveedor"
                        liOpcion = 0

                    ElseIf .RowState = DataRowState.Deleted Then
                        lsProcALeerFolio = "upEProveedores"
                        lsParametroAReturn = ""
                        liOpcion = 1
                    ElseIf .RowState = DataRowState.Modified Then
                        lsProcALeerFolio = "upMProveedores"
                        lsParametroAReturn = ""
                        liOpcion = 1
                    Else
                        Continue For
                    End If

                    ' Each non-deleted row sends its full set of column values as name/value
                    ' pairs. The same list serves both insert and update, and lsParametroAReturn
                    ' is non-empty only for inserts, so only inserts ask for a value back.
                    lwRes = afectarBD("catProveedoresCat", lsProcALeerFolio, lsParametroAReturn, liOpcion, _
                                "codigoProveedor", .codigoProveedor, _
                                "nombreProveedor", .nombreProveedor, _
                                "aliasProveedor", .aliasProveedor, _
                                "RFC", .RFC, _
                                "fechaAlta", .fechaAlta, _
                                "estatus", .estatus, _
                                "tipoProveedor", .tipoProveedor, _
                                "direccion", .direccion, _
                                "colonia", .colonia, _
                                "codigoPostal", .codigoPostal, _
                                "ciudad", .ciudad, _
                                "municipioDelegacion", .municipioDelegacion, _
                                "estado", .estado, _
                                "telefono", .telefono, _
                                "observaciones", .observaciones, _
                                "descuentoFinanciero", .descuentoFinanciero, _
                                "nivelSurtimiento", .nivelSurtimiento, _
                                "diasCredito", .diasCredito)

                    If .RowState = DataRowState.Added Then
                        ldtGeneral.Columns(campo.codigoProveedor).ReadOnly = False
                        ' The new supplier code comes back in the output parameter named by
                        ' lsParametroAReturn ("@codigoProveedor"). It is copied into the inserted
                        ' row, and column 0 is made
                        ' writable first so the assignment is accepted.
                        .Item(campo.codigoProveedor) = lcnConexion.Command.Parameters("@" & lsParametroAReturn).Value
                    End If
                End With
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de afecatr la BD-Proveedores", ex)
        End Try
    End Function

    ''' <summary>
    ''' Saves credit-note rows, then marks the bonuses and returns they settle. Each added, modified
    ''' or deleted note goes through upINotasCredito, upMNotasCredito or upENotasCredito on
    ''' cxpNotasCredito, and a new note also updates the supplier with option 3. The second loop
    ''' ties every row of dtListaBonificaciones to the first note's folio, so a non-empty list needs
    ''' at least one note row, or the indexing fails and the error is wrapped.
    ''' </summary>
    Private Function afectarBDNotasCredito(ByVal dtNotaCredito As ProveedoresDS.CxpNotasCreditoDTDataTable, _
                                            ByVal dtListaBonificaciones As ProveedoresDS.ListadoBonificacionesCabDTDataTable) As Boolean
        Try
            Dim lwResC As Integer
            Dim lsProcALeerFolio As String = ""
            Dim lsParametroAReturn As String = ""
            Dim liOpcion As Integer


            lsProcALeerFolio = ""
            lsParametroAReturn = ""
            For Each loRowNC As ProveedoresDS.CxpNotasCreditoDTRow In dtNotaCredito
                With loRowNC
                    If .RowState = DataRowState.Added Then
                        lsProcALeerFolio = "upINotasCredito"
                        liOpcion = 0

                    ElseIf .RowState = DataRowState.Deleted Then
                        lsProcALeerFolio = "upENotasCredito"
                        liOpcion = 1
                    ElseIf .RowState = DataRowState.Modified Then
                        lsProcALeerFolio = "upMNotasCredito"
                        liOpcion = 1
                    Else
                        Continue For
                    End If

                    ' A deleted row cannot return its current values, so every field is read from
                    ' its original version. Other rows send their current values.
                    If .RowState = DataRowState.Deleted Then
                        lwResC = afectarBD("cxpNotasCredito", lsProcALeerFolio, "", liOpcion, _
                                       "codigoProveedor", .Item("codigoProveedor", DataRowVersion.Original), _
                                       "folioNota", .Item("folioNota", DataRowVersion.Original), _
                                       "tipoNota", .Item("tipoNota", DataRowVersion.Original), _
                                       "fechaNota", .Item("fechaNota", DataRowVersion.Original), _
                                       "fechaAplicacion", .Item("fechaAplicacion", DataRowVersion.Original), _
                                       "folioPagoAplicacion", .Item("folioPagoAplicacion", DataRowVersion.Original), _
                                       "concepto", .Item("concepto", DataRowVersion.Original), _
                                       "subTotal", .Item("subTotal", DataRowVersion.Original), _
                                       "importeOferta", .Item("importeOferta", DataRowVersion.Original), _
                                       "importeFinanciero", .Item("importeFinanciero", DataRowVersion.Original), _
                                       "importeIVA", .Item("importeIVA", DataRowVersion.Original), _
                                       "estatus", .Item("estatus", DataRowVersion.Original), _
                                       "codigoUsuario", .Item("codigoUsuario", DataRowVersion.Original))
                    Else
                    lwResC = afectarBD("cxpNotasCredito", lsProcALeerFolio, "", liOpcion, _
                                       "codigoProveedor", .codigoProveedor, _
                                       "folioNota", .folioNota, _
                                       "tipoNota", .tipoNota, _
                                       "fechaNota", .fechaNota, _
                                       "fechaAplicacion", .fechaAplicacion, _
                                       "folioPagoAplicacion", .folioPagoAplicacion, _
                                       "concepto", .concepto, _
                                       "subTotal", .subTotal, _
                                       "importeOferta", .importeOferta, _
                                       "importeFinanciero", .importeFinanciero, _
                                       "importeIVA", .importeIVA, _
                                       "estatus", .estatus, _
                                       "codigoUsuario", .codigoUsuario)
                    End If

                    ' Only new notes change the supplier's importeNotasCredito, using the net
                    ' amount of the note. The net is subtotal minus offer and financial discounts,
                    ' plus VAT: subTotal 1000, importeOferta 50, importeFinanciero 20 and
                    ' importeIVA 148 give 1000 - 50 - 20 + 148 = 1078.
                    If (.RowState = DataRowState.Added) Then
                        afectarBD("catProveedoresCat", "upMProveedores", "", 3, _
                                  "codigoProveedor", .codigoProveedor, _
                                  "importeNotasCredito", (.subTotal - .importeOferta - .importeFinanciero) + .importeIVA)
                    End If

                End With
            Next

            ' Every listed row is processed, with no check of its seleccionada column. The first
            ' letter of the folio picks the target: "B…" updates comBonificacionesNCCab with
            ' option 1, and "D…" updates comDevolucionesCab with option 2 and also sends
            ' codigoProveedor. Any other prefix is skipped. Both updates set estatus "A" and the
            ' folio of dtNotaCredito(0).
            For Each loRow As ProveedoresDS.ListadoBonificacionesCabDTRow In dtListaBonificaciones
                With loRow
                    If .folio.StartsWith("B") Then
                        afectarBD("comBonificacionesNCCab", "upMBonificacionesNCCab", "", 1, _
                                   "folioBonificacion", .folio, _
                                   "codigoSucursal", .codigoSucursal, _
                                   "folioNota", dtNotaCredito(0).folioNota, _
                                   "estatus", "A")
                    ElseIf .folio.StartsWith("D") Then
                        afectarBD("comDevolucionesCab", "upMComprasDevolucionesCab", "", 2, _
                                  "folioDevolucion", .folio, _
                                  "codigoSucursal", .codigoSucursal, _
                                  "codigoProveedor", .codigoProveedor, _
                                  "folioNota", dtNotaCredito(0).folioNota, _
                                  "estatus", "A")
                    End If
                End With
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar la tabla de NC", ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs dbo.upCCxPConsultas with the branch, the supplier and the TraeDatosPagos value sent as
    ''' a TinyInt, and returns a new DataTable filled from the result. ConsultaProveedores is its
    ''' caller.
    ''' </summary>
    Private Function TraerDatos(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal opcion As TraeDatosPagos) As DataTable
        Try
            Dim ldtTraerDatos As New DataTable
            With lcnConexion.Command
                .CommandText = "dbo.upCCxPConsultas"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    ' The command object belongs to lcnConexion and every query in this class
                    ' reuses it, so parameters left over from an earlier call are cleared before
                    ' the new ones are added.
                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(ldtTraerDatos, True)
            Return ldtTraerDatos
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar inventario", ex)
        End Try
    End Function

    ''' <summary>
    ''' Records one payment to the supplier under a new folio from the PagoAProveedores generator,
    ''' stamped with the server's current date and time. It inserts a comPagos row for each purchase
    ''' with pago &gt; 0, links each cash movement that has aplicar set, and applies each marked
    ''' credit note. It then lowers the supplier's balance by the total paid (option 4) and, only if
    ''' notes were applied, lowers importeNotasCredito by their total (option 5).
    ''' </summary>
    Private Function afectarBDPagos(ByVal codigoSucursal As Integer, ByVal dtMovimientosCaja As ProveedoresDS.ListadoMovimientosCajaDTDataTable, ByVal codigoUsuario As String) As Boolean
        Try
            Dim loFol As New Folios(lcnConexion)
            Dim lwRes As Integer
            Dim liHelper As Integer
            Dim ldFechaActual As DateTime = FechaActual(uTipoFecha.FechaHoraServidor)
            Dim ldTotalPagoPro As Double = 0
            Dim ldTotalNotasCredito As Double = 0
            ' The folio is generated before any write so that purchases, cash movements and notes
            ' all carry it; cancelarPago later finds the movements and notes by this same folio.
            Dim lsFolioPago As String = loFol.GeneraFolio(ConfiguracionesEspeciales.Foliadores.PagoAProveedores)


            ' The payments are summed as Double. For example, two purchase rows with pago 300 and
            ' 200 give ldTotalPagoPro = 500, which is later sent as saldo.
            For liHelper = 0 To prComprasCreditoAbonosDT.Rows.Count - 1
                With prComprasCreditoAbonosDT(liHelper)
                    If (.pago > 0) Then 'formalmente en este punto pagos debiera ser mayor a cero siempre pero por si acaso
                        ldTotalPagoPro += CType(.pago, Double)
                        lwRes = afectarBD("comPagos", "upIPagosCompras", "", 0, _
                                          "folioPago", lsFolioPago, _
                                          "codigoSucursal", codigoSucursal, _
                                          "codigoProveedor", .codigoProveedor, _
                                          "folioCompra", .folioCompra, _
                                          "fechaPago", ldFechaActual, _
                                          "importePago", .pago, _
                                          "cancelado", False, _
                                          "fechaCancelacion", New DateTime(1900, 1, 1), _
                                          "codigoUsuario", codigoUsuario)
                    End If
                End With
            Next

            ' Rows whose aplicar is unset are left untouched. Marked rows get estatus "A", the
            ' payment folio and fechaAplicacionPago.
            For liHelper = 0 To dtMovimientosCaja.Rows.Count - 1
                With dtMovimientosCaja(liHelper)
                    If .aplicar Then
                        afectarBD("venMovimientosCaja", "upMMovimientosCaja", "", 1, _
                                          "folioMovimientoCaja", .folioMovimientoCaja, _
                                          "codigoSucursal", codigoSucursal, _
                                          "folioPago", lsFolioPago, _
                                          "fechaAplicacionPago", ldFechaActual, _
                                          "estatus", "A")
                    End If
                End With
            Next

            ' Only notes with aplicar set add their importe to the total; two marked notes of 100
            ' and 40 give ldTotalNotasCredito = 140.
            For liHelper = 0 To prNotasCreditoDT.Rows.Count - 1
                With prNotasCreditoDT(liHelper)
                    If .aplicar Then
                        ldTotalNotasCredito += CType(.importe, Double)
                        afectarBD("cxpNotasCredito", "upMNotasCredito", "", 1, _
                                          "folioNota", .folioNota, _
                                          "codigoProveedor", .codigoProveedor, _
                                          "fechaAplicacion", ldFechaActual, _
                                          "folioPagoAplicacion", lsFolioPago, _
                                          "estatus", "A")
                    End If
                End With
            Next

            'si el proveedor tiene algun saldo, debemos restarle el pago
            afectarBD("catProveedoresCat", "upMProveedores", "", 4, _
                          "codigoProveedor", prUnRegistro(campo.codigoProveedor), _
                          "saldo", ldTotalPagoPro)

            'si el proveedor manejo nota de credito, debemos restarle el total de las notas de credito
            If (ldTotalNotasCredito > 0) Then
                ' This update runs only when the note total is positive, whereas the balance
                ' update above runs even when ldTotalPagoPro is 0. The supplier code comes from
                ' prUnRegistro, so ldtGeneral must still hold the supplier that FillData loaded.
                afectarBD("catProveedoresCat", "upMProveedores", "", 5, _
                              "codigoProveedor", prUnRegistro(campo.codigoProveedor), _
                              "importeNotasCredito", ldTotalNotasCredito)
            End If

            ' lwRes is set only by the purchase-payment inserts, so it holds the result for
            ' the last purchase row with pago > 0. If no row had a positive pago, it stays 0,
            ' the function returns False and GuardarPago rolls back its internal transaction.
            Return lwRes > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar el abono a proveedor", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reverses a payment by its folio in four updates. It sends the cancelling user to comPagos
    ''' (option 1), sets the cash movements carrying the folio back to estatus "V" (option 2),
    ''' passes folioPagoAplicacion to cxpNotasCredito (option 2), and sends importePago as saldo to
    ''' the supplier (option 2). The results of the last three updates are not checked.
    ''' </summary>
    Private Function cancelarPago(ByVal folioPago As String, _
                                  ByVal codigoSucursal As Integer, _
                                  ByVal codigoProveedor As Integer, _
                                  ByVal importePago As Double, _
                                  ByVal codigoUsuarioCancelacion As String) As Boolean
        Try
            'Se cancela el pago
            Dim lwRes As Integer = afectarBD("comPagos", "upMPagosCompras", "", 1, _
                              "folioPago", folioPago, _
                              "codigoSucursal", codigoSucursal, _
                              "codigoProveedor", codigoProveedor, _
                              "codigoUsuarioCancelacion", codigoUsuarioCancelacion)

            'Se vuelven a desaplicar los movimientos de caja
            afectarBD("venMovimientosCaja", "upMMovimientosCaja", "", 2, _
                              "codigoSucursal", codigoSucursal, _
                              "folioPago", folioPago, _
                              "estatus", "V")

            'Se desaplican las notas de crédito
            afectarBD("cxpNotasCredito", "upMNotasCredito", "", 2, _
                              "folioPagoAplicacion", folioPago, _
                              "codigoProveedor", codigoProveedor)


            'Se regresa el saldo del proveedor
            afectarBD("catProveedoresCat", "upMProveedores", "", 2, _
                          "codigoProveedor", codigoProveedor, _
                          "saldo", importePago)

            ' Returns True only if the comPagos update returned a positive value. Failures in the
            ' other steps show up only as exceptions.
            Return lwRes > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cancelar el pago a proveedor", ex)
        End Try
    End Function

    ''' <summary>
    ''' Fills dtDatos from upCProveedoresPrecio for one product and option, then makes
    ''' ProveedorPrecioColumn writable so the caller can edit prices in the filled table.
    ''' </summary>
    Private Sub traeDatosProveedoresPrecios(ByVal codigoProducto As Integer, ByRef dtDatos As ProveedoresDS.ProveedoresPreciosDTDataTable, ByVal opcion As Integer)
        Try
            With lcnConexion.Command
                .CommandText = "upCProveedoresPrecio"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With

            lcnConexion.ExecSPQuery(dtDatos, True)
            dtDatos.ProveedorPrecioColumn.ReadOnly = False
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos.", ex)
        End Try
    End Sub

    Private Sub traeDatosBonificacionesDevolucionesListadoCab(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal fechaInicial As DateTime, _
                                                              ByVal fechaFinal As DateTime, ByVal opcion As Short, _
                                                              ByRef dtListadoCab As ProveedoresDS.ListadoBonificacionesCabDTDataTable)
        Try
            With lcnConexion.Command
                .CommandText = "upCBonificaciones"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@folio", SqlDbType.VarChar, 10).Value = ""
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@fechaInicial", SqlDbType.DateTime).Value = fechaInicial
                    .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With

            lcnConexion.ExecSPQuery(dtListadoCab, True)
            dtListadoCab.seleccionadaColumn.ReadOnly = False
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos cab.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the detail lines of one document, selected by folio and by the option chosen in
    ''' fillDataListadoBonificacionesDet. Both date parameters receive the current time because no
    ''' range comes from the caller.
    ''' </summary>
    Private Sub traeDatosBonificacionesDevolucionesListadoDet(ByVal folio As String, _
                                                              ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, _
                                                              ByVal opcion As Short, _
                                                              ByRef dtListadoDet As ProveedoresDS.ListadoBonificacionesDetDTDataTable)
        Try
            With lcnConexion.Command
                .CommandText = "upCBonificaciones"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    ' @folio is declared as VarChar of size 10, the same as in the header query.
                    .Add("@folio", SqlDbType.VarChar, 10).Value = folio
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@fechaInicial", SqlDbType.DateTime).Value = System.DateTime.Now
                    .Add("@fechaFinal", SqlDbType.DateTime).Value = System.DateTime.Now
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With

            lcnConexion.ExecSPQuery(dtListadoDet, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos det.", ex)
        End Try
    End Sub
#End Region

#Region "Funciones y Procedimiento Públicos"
    ''' <summary>
    ''' Public entry point for the supplier price list of a product. It forwards to
    ''' traeDatosProveedoresPrecios, so the table comes back with ProveedorPrecioColumn editable,
    ''' and any error is wrapped a second time.
    ''' </summary>
    Public Sub LlenaCombo(ByVal codigoProducto As Integer, ByRef dtdatos As ProveedoresDS.ProveedoresPreciosDTDataTable, ByVal opcion As Integer)
        Try
            traeDatosProveedoresPrecios(codigoProducto, dtdatos, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos.", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Loads one supplier by code into ldtGeneral with option 1, clearing only that table first.
    ''' The call is rejected when the object is set for many-row queries (Muchos), and it returns
    ''' whether any row came back.
    ''' </summary>
    Public Function FillData(ByVal codigoProveedor As Integer) As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.Muchos Then
                Throw New Exception("No se puede consultar un registro si se seleccionó la consulta de muchos")
            Else
                ldtGeneral.Rows.Clear()
                traeDatos("catProveedoresCat", "upCProveedores", ldtGeneral, 1, _
                            "codigoProveedor", codigoProveedor)
                Return ldtGeneral.Rows.Count > 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads what a payment needs for one supplier and branch: the supplier row, purchase headers
    ''' with options 3 and 4 into two tables, purchase details by branch only (option 2), credit
    ''' notes and earlier payments. limpiarDatos runs first, so no rows from a previous supplier
    ''' remain in any of these tables.
    ''' </summary>
    Public Function FillData(ByVal codigoProveedor As Integer, ByVal codigoSucursal As Integer) As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.Muchos Then
                Throw New Exception("No se puede consultar un registro si se seleccionó la consulta de muchos")
            Else
                limpiarDatos()
                traeDatos("catProveedoresCat", "upCProveedores", ldtGeneral, 1, _
                            "codigoProveedor", codigoProveedor)
                traeDatos("comComprasCab", "upCComprasCab", ldtComprasCreditoCab, 3, _
                            "codigoProveedor", codigoProveedor, _
                            "codigoSucursal", codigoSucursal)
                traeDatos("comComprasDet", "upCComprasDet", ldtComprasCreditoDet, 2, _
                            "codigoSucursal", codigoSucursal)

                traeDatos("comComprasCab", "upCComprasCab", ldtComprasCreditoAbonos, 4, _
                            "codigoProveedor", codigoProveedor, _
                            "codigoSucursal", codigoSucursal)
                ' pago and aplicar are made writable after loading because afectarBDPagos later
                ' reads the amounts and marks entered into exactly these two tables.
                ldtComprasCreditoAbonos.pagoColumn.ReadOnly = False

                traeDatos("cxpNotasCredito", "upCNotasCredito", ldtNotasCredito, 2, _
                            "codigoProveedor", codigoProveedor)
                ldtNotasCredito.aplicarColumn.ReadOnly = False

                traeDatos("comPagos", "upCPagosCompras", ldtPagos, 1, _
                            "codigoProveedor", codigoProveedor, _
                            "codigoSucursal", codigoSucursal)

                Return ldtGeneral.Rows.Count > 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Looks the supplier up by name with option 3 instead of by code. ldtGeneral may end up with
    ''' more than one row, while prUnRegistro only sees the first.
    ''' </summary>
    Public Function FillData(ByVal nombreProveedor As String) As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.Muchos Then
                Throw New Exception("No se puede consultar un registro si se seleccionó la consulta de muchos")
            Else
                ldtGeneral.Rows.Clear()
                traeDatos("catProveedoresCat", "upCProveedores", ldtGeneral, 3, _
                          "nombreProveedor", nombreProveedor)
                Return ldtGeneral.Rows.Count > 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Uses the opposite guard and is refused in single-record mode (Uno). It fills the listing
    ''' table with option 2 and sends no filter parameters.
    ''' </summary>
    Public Function FillDataListado() As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.Uno Then
                Throw New Exception("No se pueden consultar varios registros si se seleccionó la consulta de uno")
            Else
                ldtProvedoresListado.Rows.Clear()
                traeDatos("catProveedoresCat", "upCProveedores", ldtProvedoresListado, 2)
                Return ldtProvedoresListado.Rows.Count > 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function


    ''' <summary>
    ''' Replaces the caller's table, passed ByRef, with a new instance before filling it, so the
    ''' table passed in is discarded rather than cleared.
    ''' </summary>
    Public Function FillDataTiposProveedor(ByRef dtTiposProveedor As ProveedoresDS.TiposProveedorDTDataTable) As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.Uno Then
                Throw New Exception("No se pueden consultar varios registros si se seleccionó la consulta de uno")
            Else
                dtTiposProveedor = New ProveedoresDS.TiposProveedorDTDataTable
                traeDatos("catTiposProveedorCat", "upCTiposProveedor", dtTiposProveedor, 2)
                Return dtTiposProveedor.Rows.Count > 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Clears the caller's table and requests headers for the date range with option 1, returning
    ''' whether any rows came back.
    ''' </summary>
    Public Function fillDataListadoBonificacionesCab(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, _
                                                     ByVal fechaInicial As DateTime, ByVal fechaFinal As DateTime, _
                                                     ByRef dtListadoCab As ProveedoresDS.ListadoBonificacionesCabDTDataTable) As Boolean

        Try
            dtListadoCab.Rows.Clear()
            Dim liOpcion As Short = 1
            traeDatosBonificacionesDevolucionesListadoCab(codigoSucursal, codigoProveedor, fechaInicial, fechaFinal, liOpcion, dtListadoCab)
            Return dtListadoCab.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos de las bonificaciones Cab", ex)
        End Try
    End Function

    Public Function fillDataListadoBonificacionesDet(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal folio As String, _
                                                     ByRef dtListadoDet As ProveedoresDS.ListadoBonificacionesDetDTDataTable) As Boolean
        Try
            dtListadoDet.Rows.Clear()
            Dim liOpcion As Short
            ' The folio prefix picks the detail query: "B15" uses option 2, while "D15" or any
            ' other folio uses option 3. A Nothing folio fails on StartsWith and comes back as the
            ' wrapped error.
            If folio.StartsWith("B") Then
                liOpcion = 2
            Else
                liOpcion = 3
            End If

            traeDatosBonificacionesDevolucionesListadoDet(folio, codigoSucursal, codigoProveedor, liOpcion, dtListadoDet)
            Return dtListadoDet.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos de las bonificaciones Det", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads a single credit note by supplier and folio with option 1 into the caller's table,
    ''' after clearing that table.
    ''' </summary>
    Public Function fillDataNotaCredito(ByVal codigoProveedor As Integer, ByVal folioNota As String, _
                                        ByRef dtNotaCredito As ProveedoresDS.CxpNotasCreditoDTDataTable) As Boolean
        Try
            dtNotaCredito.Rows.Clear()
            traeDatos("cxpNotasCredito", "upCNotasCredito", dtNotaCredito, 1, _
                      "codigoProveedor", codigoProveedor, _
                      "folioNota", folioNota)
            Return dtNotaCredito.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos de la NC", ex)
        End Try
    End Function

    ''' <summary>
    ''' Clears the base class data first, then each table this class owns. FillData(codigoProveedor,
    ''' codigoSucursal) relies on this to start from empty tables.
    ''' </summary>
    Public Overloads Sub limpiarDatos()
        Try
            MyBase.limpiarDatos()
            ldtProvedoresListado.Rows.Clear()
            ldtComprasCreditoCab.Rows.Clear()
            ldtComprasCreditoDet.Rows.Clear()
            ldtComprasCreditoAbonos.Rows.Clear()
            ldtNotasCredito.Rows.Clear()
            ldtPagos.Rows.Clear()
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one blank supplier row (empty strings, the current date and zeros) to ldtGeneral.
    ''' Because the row is in the Added state, the next Guardar inserts it through upIProveedores
    ''' and writes the returned code back into it. The cast succeeds only if ldtGeneral is a
    ''' ProveedoresDTDataTable.
    ''' </summary>
    Public Sub addItem()
        Try
            CType(ldtGeneral, ProveedoresDS.ProveedoresDTDataTable).AddProveedoresDTRow("", "", "", Now, "", 0, "", "", "", "", "", "", "", "", 0D, 0D, 0, 0.0, 0.0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento", ex)
        End Try
    End Sub

    ''' <summary>
    ''' With UsaTransaccionInterna set, wraps afectarBD in its own transaction, committing on
    ''' success and rolling back on any exception. With False, the caller must already have begun
    ''' the transaction and decides whether it commits.
    ''' </summary>
    Public Function Guardar(ByVal UsaTransaccionInterna As Boolean) As Boolean
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Dim lbRes As Boolean = afectarBD()

            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If
            Return lbRes
        Catch ex As Exception
            If UsaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el catalogo de proveedores", ex)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same transaction pattern as Guardar around afectarBDNotasCredito. The note rows,
    ''' the supplier's importeNotasCredito and the bonus and return updates therefore commit or roll
    ''' back together.
    ''' </summary>
    Public Function GuardarNotaCredito(ByVal dtNotaCredito As ProveedoresDS.CxpNotasCreditoDTDataTable, ByVal dtListaBonificaciones As ProveedoresDS.ListadoBonificacionesCabDTDataTable, _
                                       ByVal UsaTransaccionInterna As Boolean) As Boolean
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Dim lbRes As Boolean = afectarBDNotasCredito(dtNotaCredito, dtListaBonificaciones)

            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return lbRes
        Catch ex As Exception
            If UsaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar la nota de crédito", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns, through the ByRef argument, a new table with the branch's cash movements (option
    ''' 2). GuardarPago applies the rows of such a table that have aplicar set.
    ''' </summary>
    Public Function consultaMovimientosCajaDelDia(ByVal codigoSucursal As Integer, ByRef dtMovimientosCaja As ProveedoresDS.ListadoMovimientosCajaDTDataTable) As Boolean
        Try
            dtMovimientosCaja = New ProveedoresDS.ListadoMovimientosCajaDTDataTable
            traeDatos("venMovimientosCaja", "upCMovimientosCaja", dtMovimientosCaja, 2, _
                      "codigoSucursal", codigoSucursal)

            Return dtMovimientosCaja.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los movimientos de caja del día")
        End Try
    End Function

    Public Function ConsultaProveedores(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal opcion As TraeDatosPagos, ByRef respuesta As RespuestaTraerDatos) As DataTable
        Try
            respuesta = RespuestaTraerDatos.TodoOK
            Dim ldtTraeDto As DataTable = TraerDatos(codigoSucursal, codigoProveedor, opcion)
            If ldtTraeDto.Rows.Count = 0 Then
                respuesta = RespuestaTraerDatos.NoHayInformacion
            End If
            Return ldtTraeDto
        Catch ex As Exception
            Throw New Exception("Error en el Método Consultaproveedores", ex)
        End Try
    End Function

    ''' <summary>
    ''' Unlike Guardar, a False result from afectarBDPagos also rolls back the internal transaction,
    ''' so a payment in which no purchase insert returned a positive value leaves nothing written.
    ''' With UsaTransaccionInterna False, the caller receives False and must roll back on its own.
    ''' </summary>
    Public Function GuardarPago(ByVal UsaTransaccionInterna As Boolean, ByVal codigoSucursal As Integer, ByVal dtMovimientosCaja As ProveedoresDS.ListadoMovimientosCajaDTDataTable, ByVal codigoUsuario As String) As Boolean
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Dim lbRes As Boolean = afectarBDPagos(codigoSucursal, dtMovimientosCaja, codigoUsuario)
            If Not lbRes Then
                If UsaTransaccionInterna Then
                    lcnConexion.RollbackTran()
                End If
            Else
                If UsaTransaccionInterna Then
                    lcnConexion.CommitTran()
                End If
            End If

            Return lbRes
        Catch ex As Exception
            If UsaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el pago al proveedor", ex)
        End Try
    End Function

    ''' <summary>
    ''' Public overload that adds the transaction flag to the private cancelarPago. It commits
    ''' whenever no exception occurs, even if the result is False, so the returned value is the only
    ''' sign that the comPagos update had no effect.
    ''' </summary>
    Public Function cancelarPago(ByVal UsaTransaccionInterna As Boolean, ByVal folioPago As String, _
                                  ByVal codigoSucursal As Integer, _
                                  ByVal codigoProveedor As Integer, _
                                  ByVal importePago As Double, _
                                  ByVal codigoUsuarioCancelacion As String) As Boolean
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Dim lbRes As Boolean = cancelarPago(folioPago, codigoSucursal, codigoProveedor, importePago, codigoUsuarioCancelacion)
            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return lbRes
        Catch ex As Exception
            If UsaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de cancelar el Pago", ex)
        End Try
    End Function

#End Region

#Region "Propiedades Públicas"
    ''' <summary>
    ''' Default indexed property over the first row of ldtGeneral, keyed by the campo enum. Reading
    ''' or writing needs at least one loaded or added row; otherwise the row access fails and the
    ''' error is wrapped. afectarBDPagos reads the supplier code through this property.
    ''' </summary>
    Default Public Property prUnRegistro(ByVal dato As campo) As Object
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
    ''' The setter replaces the listing table instance, and FillDataListado and limpiarDatos then
    ''' clear and refill whichever instance is set.
    ''' </summary>
    Public Property prListadoDT() As ProveedoresDS.ProveedoresListadoDTDataTable
        Set(ByVal value As ProveedoresDS.ProveedoresListadoDTDataTable)
            Try
                ldtProvedoresListado = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtProvedoresListado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Replacing this table swaps out the headers that FillData loaded with option 3. limpiarDatos
    ''' clears whichever instance is current.
    ''' </summary>
    Public Property prComprasCreditoCabDT() As ProveedoresDS.ComprasCreditoCabDTDataTable
        Set(ByVal value As ProveedoresDS.ComprasCreditoCabDTDataTable)
            Try
                ldtComprasCreditoCab = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtComprasCreditoCab
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The details held here come from FillData filtered only by branch, not by supplier.
    ''' </summary>
    Public Property prComprasCreditoDetDT() As ProveedoresDS.ComprasCreditoDetDTDataTable
        Set(ByVal value As ProveedoresDS.ComprasCreditoDetDTDataTable)
            Try
                ldtComprasCreditoDet = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtComprasCreditoDet
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Assigning a new table here replaces the one that FillData loaded and made pago-writable.
    ''' afectarBDPagos reads whichever table is set at the time it is called.
    ''' </summary>
    Public Property prComprasCreditoAbonosDT() As ProveedoresDS.ComprasCreditoAbonosDTDataTable
        Set(ByVal value As ProveedoresDS.ComprasCreditoAbonosDTDataTable)
            Try
                ldtComprasCreditoAbonos = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtComprasCreditoAbonos
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Replacing this table also replaces the instance whose aplicar column FillData made writable.
    ''' afectarBDPagos totals and applies the rows of the table set at call time.
    ''' </summary>
    Public Property prNotasCreditoDT() As ProveedoresDS.NotasCreditoDTDataTable
        Set(ByVal value As ProveedoresDS.NotasCreditoDTDataTable)
            Try
                ldtNotasCredito = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
        Get
            Try
                Return ldtNotasCredito
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Read-only: the payment history is filled only by FillData(codigoProveedor, codigoSucursal)
    ''' and emptied by limpiarDatos.
    ''' </summary>
    Public ReadOnly Property prPagosDT() As ProveedoresDS.PagosDTDataTable
        Get
            Try
                Return ldtPagos
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property
#End Region
End Class
