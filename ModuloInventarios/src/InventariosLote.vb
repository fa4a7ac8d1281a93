' Keeps lot-level stock (product, branch, lot number, expiry date) through stored procedures run
' on the connection passed to the constructor. fillData and BuscaLotesRepetidos clear and refill
' one typed table. The pr properties then read and write row 0 of that table, and the table-driven
' Guardar walks all of its rows. Saving goes from Guardar through entrada or salida to afectaBD,
' which changes stock, and then to afectaBDMovimientosInventarioLote, which logs the movement,
' optionally inside a transaction that Guardar opens itself. Every method reuses the connection's
' single Command, so each clears the parameters before adding its own.
Imports ProyectoBase
Imports Torvavan.ConexionSQL
Imports System.Data.SqlClient
Imports ModuloCatalogos

Public Class InventariosLote
    Inherits ClaseBase
#Region " Definicion "
    ''' <summary>
    ''' The one table this instance works on. Every fill method clears it before loading, so each
    ''' load replaces what the previous one brought, and the row-0 properties always reflect the
    ''' latest load.
    ''' </summary>
    Private ldtExistenciasLote As InventariosLoteDS.ExistenciasLoteDTDataTable

    ''' <summary>
    ''' Creates the table up front, so the properties, limpiarDatos and the fill methods never meet
    ''' an unset field, even before any query has run.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn)
        Try
            ldtExistenciasLote = New InventariosLoteDS.ExistenciasLoteDTDataTable
            muTipoConsulta = uTipoConsulta.PorID
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto.", ex)
        End Try
    End Sub
#End Region

#Region " Properties "
    ''' <summary>
    ''' All row-0 properties share one rule: more than one loaded row throws, and with zero rows the
    ''' row-0 index itself throws. Either way the inner exception is wrapped in the generic read or
    ''' assign message, so callers must inspect InnerException to tell the cases apart.
    ''' </summary>
    Public Property prCodigoProducto() As Integer
        Get
            Dim lblCodigoProducto As Integer
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                lblCodigoProducto = Me.ldtExistenciasLote(0).codigoProducto
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
            Return lblCodigoProducto
        End Get
        Set(ByVal Value As Integer)
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Me.ldtExistenciasLote(0).codigoProducto = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Public Property prCodigoSucursal() As Integer
        Get
            Dim lblCodigoSucursal As Integer
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                lblCodigoSucursal = Me.ldtExistenciasLote(0).codigoSucursal
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
            Return lblCodigoSucursal
        End Get
        Set(ByVal Value As Integer)
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Me.ldtExistenciasLote(0).codigoSucursal = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    Public Property prNumeroLote() As String
        Get
            Dim lblNumeroLote As String
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                lblNumeroLote = Me.ldtExistenciasLote(0).numeroLote
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
            Return lblNumeroLote
        End Get
        Set(ByVal Value As String)
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Me.ldtExistenciasLote(0).numeroLote = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Reads the typed column directly, so a row whose expiry column is DBNull throws here instead
    ''' of returning a default date.
    ''' </summary>
    Public Property prFechaCaducidad() As Date
        Get
            Dim ldtFechaCaducidad As Date
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                ldtFechaCaducidad = Me.ldtExistenciasLote(0).fechaCaducidad
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
            Return ldtFechaCaducidad
        End Get
        Set(ByVal Value As Date)
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Me.ldtExistenciasLote(0).fechaCaducidad = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Kept as Double to match the table column. The first Guardar overload, however, receives its
    ''' quantity as Integer.
    ''' </summary>
    Public Property prExistenciaActual() As Double
        Get
            Dim dblExistenciaActual As Double
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                dblExistenciaActual = Me.ldtExistenciasLote(0).existenciaActual
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
            Return dblExistenciaActual
        End Get
        Set(ByVal Value As Double)
            Try
                If Me.ldtExistenciasLote.Rows.Count > 1 Then
                    Throw New Exception("Debe de indicar el ID del registro")
                End If
                Me.ldtExistenciasLote(0).existenciaActual = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Hands out and accepts the table reference itself. Rows a caller edits or adds through it are
    ''' exactly what the table-driven Guardar overload will save.
    ''' </summary>
    Public Property prDTinventariosLotes() As InventariosLoteDS.ExistenciasLoteDTDataTable
        Get
            Try
                Return Me.ldtExistenciasLote
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As InventariosLoteDS.ExistenciasLoteDTDataTable)
            Try
                ldtExistenciasLote = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

#End Region

#Region " SQL "

    Private Sub afectaBD(ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, ByVal numeroLote As String, ByVal fechaCaducidad As Date, ByVal cantidad As Double, ByVal esEntrada As Boolean)
        Try
            With Me.lcnConexion

                .Command.CommandText = "dbo.upIExistenciasLote"
                .Command.CommandType = CommandType.StoredProcedure
                ' Clearing is required because the Command is shared. Parameters left over from a
                ' previous query would otherwise be sent along with these.
                .Command.Parameters.Clear()

                With .Command.Parameters
                    .Add("@codigoProducto", SqlDbType.SmallMoney).Value = codigoProducto
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@numeroLote", SqlDbType.VarChar, 15).Value = numeroLote
                    .Add("@fechaCaducidad", SqlDbType.DateTime).Value = fechaCaducidad
                    .Add("@existenciaActual", SqlDbType.SmallMoney).Value = cantidad
                    .Add("@entrada", SqlDbType.Bit).Value = esEntrada
                End With
                Me.lcnConexion.ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar las existencias Lote", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the movement log row after a stock change has succeeded. tipoAfectacion carries the
    ''' one-letter code Guardar derives from the movement type ("E" or "S").
    ''' </summary>
    Private Sub afectaBDMovimientosInventarioLote(ByVal folioMovimiento As String, ByVal codigoSucursal As Integer, _
                                                  ByVal codigoProducto As Integer, _
                                                  ByVal codigoRelacionado As String, ByVal fechaCaducidad As Date, _
                                                  ByVal numeroLote As String, _
                                                  ByVal tipoAfectacion As String, ByVal cantidad As Double)
        Try
            With Me.lcnConexion

                .Command.CommandText = "dbo.upIMovimientosInventarioGeneralLote"
                .Command.CommandType = CommandType.StoredProcedure
                .Command.Parameters.Clear()

                With .Command.Parameters
                    .Add("@folioMovimiento", SqlDbType.VarChar, 10).Value = folioMovimiento
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoRelacionado", SqlDbType.VarChar, 13).Value = codigoRelacionado
                    .Add("@fechaCaducidad", SqlDbType.DateTime).Value = fechaCaducidad
                    .Add("@numeroLote", SqlDbType.VarChar, 15).Value = numeroLote
                    .Add("@tipoAfectacion", SqlDbType.Char, 1).Value = tipoAfectacion
                    .Add("@cantidad", SqlDbType.SmallMoney).Value = cantidad
                End With
                Me.lcnConexion.ExecSPNonQuery()
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar los movimientos de inventario general lote", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Single query entry point for every lot lookup. opcion selects the procedure's variant as
    ''' used in this class: 1 for a specific lot (salida, fillData), 2 for product and branch, 3
    ''' with a sale folio, 4 for BuscaLotesRepetidos, and 5 with a purchase folio. Unused folios go
    ''' as empty strings.
    ''' </summary>
    Private Sub traeDatos(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal codigoSucursal As Integer, ByVal fechaCaducidad As Date, ByVal numeroLote As String, ByVal existenciaActual As Double, ByVal opcion As Short, ByRef dtLotes As DataTable, Optional ByVal folioVenta As String = "", Optional ByVal folioCompra As String = "")
        Try
            With Me.lcnConexion

                .Command.CommandText = "dbo.upCExistenciasLote"
                .Command.CommandType = CommandType.StoredProcedure
                With .Command.Parameters
                    .Clear()
                    .Add("@codigoProducto", SqlDbType.SmallMoney).Value = codigoProducto
                    .Add("@codigoRelacionado", SqlDbType.VarChar, 13).Value = codigoRelacionado
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@fechaCaducidad", SqlDbType.DateTime).Value = fechaCaducidad
                    .Add("@numeroLote", SqlDbType.VarChar, 15).Value = numeroLote
                    .Add("@existenciaActual", SqlDbType.SmallMoney).Value = existenciaActual
                    .Add("@folioVenta", SqlDbType.VarChar, 10).Value = folioVenta
                    .Add("@folioCompra", SqlDbType.VarChar, 10).Value = folioCompra
                    .Add("@opcion", SqlDbType.SmallInt).Value = opcion
                End With
                ' Results land in the table passed ByRef. Whether earlier rows are kept depends on
                ' the caller having cleared it, which every fill method here does first.
                Me.lcnConexion.ExecSPQuery(dtLotes)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los Lotes ", ex)
        End Try
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Single-movement save. With usaTransaccionInterna False the caller owns the transaction:
    ''' nothing is committed or rolled back here, and a False return leaves the rollback to the
    ''' caller.
    ''' </summary>
    Public Function Guardar(ByVal usaTransaccionInterna As Boolean, ByVal tipoMov As uTipoMovimiento, ByVal folioMovimiento As String, ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal renglon As Int16, ByVal codigoSucursal As Integer, ByVal numeroLote As String, ByVal fechaCaducidad As Date, ByVal existenciaActual As Integer, Optional ByRef mensaje As String = "") As Boolean
        Try
            Dim lblnGuardo As Boolean = True
            Dim lstrTM As String = ""
            If usaTransaccionInterna Then
                Me.lcnConexion.BeginTran()
            End If

            ' Comparison is by enum value, so any alias of entrada (Compra, SDV, and so on) or of
            ' salida (Venta, DevolucionCompra) takes the same branch.
            If tipoMov = uTipoMovimiento.entrada Then
                'Entrada
                lstrTM = "E"
                ' entrada either returns True or throws, so only the salida branch can reach the
                ' False path below with a message.
                lblnGuardo = Me.entrada(codigoProducto, codigoSucursal, numeroLote, fechaCaducidad, existenciaActual)
            ElseIf tipoMov = uTipoMovimiento.salida Then
                'Salida
                lstrTM = "S"
                lblnGuardo = Me.salida(codigoProducto, codigoRelacionado, codigoSucursal, numeroLote, fechaCaducidad, existenciaActual, mensaje)
            End If
            ' The movement is logged only after the stock change succeeds, so a refused exit
            ' leaves no log row.
            If lblnGuardo Then
                afectaBDMovimientosInventarioLote(folioMovimiento, codigoSucursal, codigoProducto, codigoRelacionado, fechaCaducidad, numeroLote, lstrTM, existenciaActual)
                If usaTransaccionInterna Then
                    Me.lcnConexion.CommitTran()
                End If
                Return lblnGuardo
            Else
                If usaTransaccionInterna Then
                    Me.lcnConexion.RollbackTran()
                End If
                Return False
            End If

        Catch ex As Exception
            ' Rolls back only a transaction this call began. With an outer transaction, the
            ' exception propagates and the caller decides.
            If usaTransaccionInterna Then
                Me.lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar la información en el Inventarios Lotes.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Saves every row of the loaded table under one folio. The first refused exit aborts the
    ''' batch, undoing earlier rows when the transaction is internal. An empty table commits nothing
    ''' and returns True.
    ''' </summary>
    Public Function Guardar(ByVal usaTransaccionInterna As Boolean, ByVal tipoMov As uTipoMovimiento, ByVal folioMovimiento As String, Optional ByRef mensaje As String = "") As Boolean
        Try
            Dim lblnGuardo As Boolean = True
            Dim lstrTM As String = ""
            ' Product lookup is reused for every row to turn each row's quantity into base units
            ' before it is saved.
            Dim lProd As New Productos(lcnConexion)
            If usaTransaccionInterna Then
                Me.lcnConexion.BeginTran()
            End If
            For i As Integer = 0 To ldtExistenciasLote.Rows.Count - 1
                With ldtExistenciasLote(i)
                    ' When codigoRelacionado resolves to a product, the row's quantity is
                    ' multiplied in place by the first code row's unidad. For example, 3 with
                    ' unidad 12 is written back as 36, so saving the same table twice would
                    ' multiply it again.
                    If lProd.fillData(.codigoRelacionado) Then
                        .existenciaActual = (.existenciaActual * lProd.prProductosCodigosDT(0).unidad)
                    End If
                    If tipoMov = uTipoMovimiento.entrada Then
                        'Entrada
                        lstrTM = "E"
                        lblnGuardo = Me.entrada(.codigoProducto, .codigoSucursal, .numeroLote, .fechaCaducidad, .existenciaActual)
                    ElseIf tipoMov = uTipoMovimiento.salida Then
                        'Salida
                        lstrTM = "S"
                        ' mensaje is overwritten by each salida call, so after a False return it
                        ' describes the row that failed.
                        lblnGuardo = Me.salida(.codigoProducto, .codigoRelacionado, .codigoSucursal, .numeroLote, .fechaCaducidad, .existenciaActual, mensaje)
                    End If
                    If lblnGuardo Then
                        afectaBDMovimientosInventarioLote(folioMovimiento, .codigoSucursal, .codigoProducto, .codigoRelacionado, .fechaCaducidad, .numeroLote, lstrTM, .existenciaActual)
                    Else
                        ' Returns without processing later rows. Under an outer transaction, rows
                        ' already written stay pending until the caller rolls back.
                        If usaTransaccionInterna Then
                            Me.lcnConexion.RollbackTran()
                        End If
                        Return False
                    End If
                End With
            Next

            If usaTransaccionInterna Then
                Me.lcnConexion.CommitTran()
            End If

            ' Reaching this point means every row succeeded, so this returns True.
            Return lblnGuardo
        Catch ex As Exception
            If usaTransaccionInterna Then
                Me.lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar la información en el Inventarios Lotes.", ex)
        End Try
    End Function

    Public Function entrada(ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, ByVal numeroLote As String, ByVal fechaCaducidad As Date, ByVal cantidad As Double) As Boolean
        Try
            ' No stock check is needed for an entry. Any database error surfaces as an exception
            ' rather than a False return.
            afectaBD(codigoProducto, codigoSucursal, numeroLote, fechaCaducidad, cantidad, True)
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de realizar una entrada", ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks the lot's current stock before subtracting. An exit equal to the stock is allowed and
    ''' leaves the lot at zero. For example, with 5 in stock an exit of 5 goes through, while an
    ''' exit of 6, or any exit from a lot with no stock row, writes mensaje and returns False
    ''' without touching stock.
    ''' </summary>
    Public Function salida(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal codigoSucursal As Integer, ByVal numeroLote As String, ByVal fechaCaducidad As Date, ByVal cantidad As Double, Optional ByRef mensaje As String = "") As Boolean
        Try
            Dim ldt As New InventariosLoteDS.ExistenciasLoteDTDataTable
            ' Reads the lot's current stock with option 1 into a local table, leaving the instance
            ' table and its row-0 properties untouched.
            traeDatos(codigoProducto, codigoRelacionado, codigoSucursal, fechaCaducidad, numeroLote, 0, 1, ldt)
            ' AndAlso keeps row 0 from being read when the lot has no stock row. The typed cast
            ' exposes existenciaActual for the comparison.
            If ldt.Rows.Count > 0 AndAlso CType(ldt.Rows(0), InventariosLoteDS.ExistenciasLoteDTRow).existenciaActual >= cantidad Then
                Me.afectaBD(codigoProducto, codigoSucursal, numeroLote, fechaCaducidad, cantidad, False)
            Else
                ' Builds the message from the product record when one is found. Otherwise it falls
                ' back to the numeric code, so a missing catalog entry still yields a readable
                ' message.
                Dim prod As New Productos(lcnConexion)
                prod.fillData(codigoProducto)
                If prod.hayDatos Then
                    mensaje = "El producto '" & prod.prUnRegistro(1) & "' no tiene existencia suficiente para la salida, favor de verificar"
                Else
                    mensaje = "El producto con codigo interno '" & codigoProducto.ToString & "' no tiene existencia suficiente para la salida, favor de verificar"
                End If
                Return False
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de realizar una salida", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads a specific lot by product, related code, branch, lot number and expiry. It returns
    ''' True when at least one row came back, after which the row-0 properties are usable if exactly
    ''' one did.
    ''' </summary>
    Public Function fillData(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal codigoSucursal As Integer, ByVal numeroLote As String, ByVal fechaCaducidad As Date) As Boolean
        Try
            ldtExistenciasLote.Rows.Clear()
            traeDatos(codigoProducto, codigoRelacionado, codigoSucursal, fechaCaducidad, numeroLote, 0, 1, ldtExistenciasLote)

            Return (ldtExistenciasLote.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    Public Function fillData(ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, ByVal numeroLote As String, ByVal fechaCaducidad As Date, ByVal folioCompra As String) As Boolean
        Try
            ldtExistenciasLote.Rows.Clear()

            Return (ldtExistenciasLote.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Looks for an existing lot with the same product, branch, number and expiry (option 4, no
    ''' related code). Found rows replace the instance table, so any previously loaded data is lost.
    ''' </summary>
    Public Function BuscaLotesRepetidos(ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, ByVal numeroLote As String, ByVal fechaCaducidad As Date) As Boolean
        Try
            ldtExistenciasLote.Rows.Clear()
            traeDatos(codigoProducto, "", codigoSucursal, fechaCaducidad, numeroLote, 0, 4, ldtExistenciasLote)

            Return (ldtExistenciasLote.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Lists the lots for a product in a branch (option 2). The current time and an empty lot
    ''' number are sent only to fill the procedure's required parameters.
    ''' </summary>
    Public Function fillData(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal codigoSucursal As Integer) As Boolean
        Try
            ldtExistenciasLote.Rows.Clear()
            traeDatos(codigoProducto, codigoRelacionado, codigoSucursal, Now, "", 0, 2, ldtExistenciasLote)

            Return (ldtExistenciasLote.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' This and the next overload differ only by the order of codigoSucursal and codigoRelacionado.
    ''' Passing an Integer then a String after the product code picks the sale-folio lookup (option
    ''' 3).
    ''' </summary>
    Public Function fillData(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal codigoSucursal As Integer, ByVal folioVenta As String) As Boolean
        Try
            ldtExistenciasLote.Rows.Clear()
            traeDatos(codigoProducto, codigoRelacionado, codigoSucursal, Now, "", 0, 3, ldtExistenciasLote, folioVenta)

            Return (ldtExistenciasLote.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Branch before related code picks the purchase-folio lookup (option 5). The empty argument
    ''' slot leaves folioVenta as its empty default.
    ''' </summary>
    Public Function fillData(ByVal codigoProducto As Integer, ByVal codigoSucursal As Integer, ByVal codigoRelacionado As String, ByVal folioCompra As String) As Boolean
        Try
            ldtExistenciasLote.Rows.Clear()
            traeDatos(codigoProducto, codigoRelacionado, codigoSucursal, Now, "", 0, 5, ldtExistenciasLote, , folioCompra)

            Return (ldtExistenciasLote.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' True when the last load, or rows set through prDTinventariosLotes, left anything in the
    ''' table.
    ''' </summary>
    Public Function hayDatos() As Boolean
        Try
            Return (Me.ldtExistenciasLote.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar si el DT contiene registros.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Empties the shared table. Reading a row-0 property afterwards throws until something is
    ''' loaded again.
    ''' </summary>
    Public Sub limpiarDatos()
        Try
            Me.ldtExistenciasLote.Rows.Clear()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la informacion", ex)
        End Try
    End Sub

#End Region

#Region " Reportes "

    ''' <summary>
    ''' Fills the caller's table from the expiry report procedure. mesesCaducidad and opcion are
    ''' passed through unchanged, so their meaning is fixed by the procedure.
    ''' </summary>
    Public Sub traeDatosReporteCaducidad(ByVal codigoSucursal As Integer, ByVal mesesCaducidad As Integer, ByVal opcion As Integer, ByRef DTReporteCaducidad As InventariosLoteDS.ReporteProductosCaducidadDTDataTable)
        Try
            With lcnConexion
                .Command.CommandType = CommandType.StoredProcedure
                .Command.Parameters.Clear()
                .Command.CommandText = "dbo.upCReporteProductosCaducidad"
                With .Command.Parameters

                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@mesesCaducidad", SqlDbType.Int).Value = mesesCaducidad
                    .Add("@opcion", SqlDbType.Int).Value = opcion

                End With
            End With
            lcnConexion.ExecSPQuery(DTReporteCaducidad)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del reporte de compras.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Calls the same procedure as traeDatosReporteCaducidad. Only opcion and the typed table that
    ''' receives the columns differ, so the caller must pair an opcion with the matching table
    ''' shape.
    ''' </summary>
    Public Sub traeDatosReporteExistencia(ByVal codigoSucursal As Integer, ByVal mesesCaducidad As Integer, ByVal opcion As Integer, ByRef DTReporteCaducidad As InventariosLoteDS.ReporteProductosExistenciaDTDataTable)
        Try
            With lcnConexion
                .Command.CommandType = CommandType.StoredProcedure
                .Command.Parameters.Clear()
                .Command.CommandText = "dbo.upCReporteProductosCaducidad"
                With .Command.Parameters

                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@mesesCaducidad", SqlDbType.Int).Value = mesesCaducidad
                    .Add("@opcion", SqlDbType.Int).Value = opcion

                End With
            End With
            lcnConexion.ExecSPQuery(DTReporteCaducidad)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del reporte de compras.", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Fills the caller's follow-up report table by branch. opcion is passed straight to the
    ''' procedure.
    ''' </summary>
    Public Sub traeDatosReporteSeguimiento(ByVal codigoSucursal As Integer, ByVal opcion As Integer, ByRef DTReporteSeguimiento As InventariosLoteDS.ReporteProductosSeguimientoDTDataTable)
        Try
            With lcnConexion
                .Command.CommandType = CommandType.StoredProcedure
                .Command.Parameters.Clear()
                .Command.CommandText = "dbo.upCReporteProductosSeguimiento"
                With .Command.Parameters

                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@opcion", SqlDbType.Int).Value = opcion

                End With
            End With
            lcnConexion.ExecSPQuery(DTReporteSeguimiento)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del reporte de compras.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same procedure as traeDatosReporteSeguimiento, with results typed per lot. As with the
    ''' expiry pair, opcion must match this table's columns.
    ''' </summary>
    Public Sub traeDatosReporteSeguimientoLote(ByVal codigoSucursal As Integer, ByVal opcion As Integer, ByRef DTReporteSeguimientoLote As InventariosLoteDS.ReporteProductosSeguimientoLoteDTDataTable)
        Try
            With lcnConexion
                .Command.CommandType = CommandType.StoredProcedure
                .Command.Parameters.Clear()
                .Command.CommandText = "dbo.upCReporteProductosSeguimiento"
                With .Command.Parameters

                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@opcion", SqlDbType.Int).Value = opcion

                End With
            End With
            lcnConexion.ExecSPQuery(DTReporteSeguimientoLote)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del reporte de compras.", ex)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Aliases share the two underlying values, so business-specific names map onto just the entry
    ''' path (1) or the exit path (2) in Guardar.
    ''' </summary>
    Public Enum uTipoMovimiento
        entrada = 1 : Entradas = 1 : Compra = 1 : AltasAlInventario = 1 : SDV = 1
        salida = 2 : Salidas = 2 : Venta = 2 : DevolucionCompra = 2
    End Enum

    ''' <summary>
    ''' Códigos de los mensajes de cnfFrmMensajes que muestran las pantallas de lotes.
    ''' </summary>
    Public Enum MensajeError
        existeEstelote = 244
    End Enum

End Class
