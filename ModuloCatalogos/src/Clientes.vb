' Loads a customer's catalog record, credit information, credit-sale headers and details, and
' payments into typed tables by running stored procedures through lcnConexion and the traeDatos
' helper, and writes changes back through MyBase.afectarBD. The tables ldtGeneral,
' ldtClientesInformacionCredito, ldtClientesVentasCreditoCab, ldtClientesVentasCreditoDet,
' ldtPagos and ldtClientesListado are shared state: the FillData overloads fill them, the
' properties expose them, and afectarBD reads their row states. muTipoConsulta chooses between
' single-record loading and listing, and each loader refuses the other mode. Payment logic records
' a payment, spreads it over open credit sales, reverses it on cancellation, applies a credit
' balance, and prints a payment ticket. Each public Guardar method and the public cancelarPago run
' a private worker inside an optional transaction on lcnConexion.
Imports ProyectoBase
Imports System.Data
Imports System.Data.SqlClient
Imports Torvavan.ConexionSQL
Partial Public Class Clientes
    Inherits ClaseBase

    Private Sub TraeListadoClientes(ByVal codigoCliente As Integer, ByVal nombreCliente As String, ByRef dtClientes As ClientesDS.catClientesDTDataTable, ByVal Opcion As Byte)
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCClientes"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    ' Parameters are cleared first because the same command property carries every
                    ' query in this class; parameters left from an earlier call would otherwise be
                    ' sent as well.
                    .Clear()
                    .Add("@codigoCliente", SqlDbType.Int).Value = codigoCliente
                    .Add("@nombreCliente", SqlDbType.VarChar, 100).Value = nombreCliente
                    .Add("@tipoConsulta", SqlDbType.TinyInt).Value = 0
                    .Add("@consulta", SqlDbType.TinyInt).Value = 0
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion
                End With
            End With

            ' SchemaType.Source lets the fill take its column schema from the result set returned
            ' by the procedure.
            lcnConexion.ExecSPQuery(dtClientes, True, SchemaType.Source, True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos en web", ex)
        End Try
    End Sub
    Public Function ConsultaClientes(ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer,
                                    ByVal opcion As TraeDatosPagos, ByRef respuesta As RespuestaTraerDatos) As DataTable
        Try
            respuesta = RespuestaTraerDatos.TodoOK

            Dim dt As DataTable = TraerDatos(codigoSucursal, codigoCliente, opcion)

            If dt.Rows.Count = 0 Then
                respuesta = RespuestaTraerDatos.NoHayInformacion
            End If
            Return dt
        Catch ex As Exception

            Throw New Exception("Error en el Método ConsultaMovimientos", ex)
        End Try
    End Function
    Private Function TraerDatos(ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer, ByVal opcion As TraeDatosPagos) As DataTable
        Try
            Dim dtTablaTraerDatos As New DataTable

            With lcnConexion.Command
                .CommandText = "dbo.upCCxCConsultas"
                .CommandType = CommandType.StoredProcedure
                With .Parameters
                    .Clear()
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoCliente", SqlDbType.Int).Value = codigoCliente
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With
            ' The timeout is set after the parameters and before execution; CommandTimeout is
            ' counted in seconds, so 450000 allows a very long-running query.
            lcnConexion.Command.CommandTimeout = 450000
            lcnConexion.ExecSPQuery(dtTablaTraerDatos, True, SchemaType.Source, True)
            Return dtTablaTraerDatos
        Catch ex As Exception

            Throw New Exception("Error al tratar de consultar inventario", ex)
        End Try
    End Function
    ''' <summary>
    ''' The trailing arguments to traeDatos come in name/value pairs after the table name, procedure
    ''' name, target table and option number, here the customer code and name sent to upCClientes.
    ''' </summary>
    Public Sub FillDataListadoClientes(ByVal codigoCliente As Integer, ByVal nombreCliente As String, ByRef dtClientes As ClientesDS.catClientesDTDataTable, ByVal opcion As Short)
        Try
            traeDatos("catClientesCat", "upCClientes", dtClientes, opcion, "codigoCliente", codigoCliente, "nombreCliente", nombreCliente)
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los clientes", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Listing mode only: loads every customer row through option 2 of upCClientes and returns True
    ''' when at least one row came back.
    ''' </summary>
    Public Function FillDataListado() As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.UnObjeto Then
                Throw New Exception("No se pueden consultar varios registros si se seleccionó la consulta de uno")
            End If
            ' Rows from an earlier listing are removed so the table holds only this load's result.
            ldtClientesListado.Rows.Clear()
            Call traeDatos("catClientesCat", "upCClientes", ldtClientesListado, 2)
            Return ldtClientesListado.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Single-record load by customer code: everything is cleared first, then the customer row, its
    ''' credit information, and its credit-sale headers (option 2), details (option 4) and payments
    ''' are loaded for the given branch. The Boolean result reflects only the customer row, so the
    ''' dependent tables can hold rows even when it is False.
    ''' </summary>
    Public Function FillData(ByVal codigoCliente As Integer, ByVal codigoSucursal As Integer) As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.VariosObjetos Then
                Throw New Exception("No se puede consultar un registro si se seleccionó la consulta de muchos")
            End If
            limpiarDatos()
            traeDatos("catClientesCat", "upCClientes", ldtGeneral, 1, "codigoCliente", codigoCliente)
            traeDatos("catClientesInformacionCredito", "upCClientesInformacionCredito", ldtClientesInformacionCredito, 1, "codigoCliente", codigoCliente)
            traeDatos("venVentasCredito", "upCVentasCredito", ldtClientesVentasCreditoCab, 2, "codigoCliente", codigoCliente, "codigoSucursal", codigoSucursal)

            ' The constraint is added only once because it stays on the table between calls, and a
            ' second constraint named "llaveDeTres" would be rejected as a duplicate name. The
            ' final True makes the three columns (sale folio, product, related code) the detail
            ' table's primary key.
            If ldtClientesVentasCreditoDet.Constraints.Count = 0 Then
                ldtClientesVentasCreditoDet.Constraints.Add("llaveDeTres", {ldtClientesVentasCreditoDet.folioVentaColumn, ldtClientesVentasCreditoDet.codigoProductoColumn, ldtClientesVentasCreditoDet.codigoRelacionadoColumn}, True)
            End If

            ' Details are loaded after the key exists, so the three-column key applies to the rows
            ' this call brings in.
            traeDatos("venVentasCredito", "upCVentasCredito", ldtClientesVentasCreditoDet, 4, "codigoCliente", codigoCliente, "codigoSucursal", codigoSucursal)

            traeDatos("venPagos", "upCPagos", ldtPagos, 1, "codigoCliente", codigoCliente, "codigoSucursal", codigoSucursal)
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Single-record load by name: option 3 of upCClientes searches by name, and only when a row is
    ''' found are the dependent tables loaded, all keyed by the codigoCliente of the first returned
    ''' row. If the name matches several customers, ldtGeneral keeps them all but credit, sales and
    ''' payments belong to the first one only.
    ''' </summary>
    Public Function FillData(ByVal nombreCliente As String, ByVal codigoSucursal As Integer) As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.VariosObjetos Then
                Throw New Exception("No se puede consultar un registro si se seleccionó la consulta de muchos")
            End If
            ' The five tables are cleared one by one instead of through limpiarDatos, so
            ' ldtClientesListado and whatever the base class clears are left as they were.
            ldtGeneral.Rows.Clear()
            ldtClientesInformacionCredito.Rows.Clear()
            ldtClientesVentasCreditoCab.Rows.Clear()
            ldtClientesVentasCreditoDet.Rows.Clear()
            ldtPagos.Rows.Clear()
            traeDatos("catClientesCat", "upCClientes", ldtGeneral, 3, "nombreCliente", nombreCliente)

            If ldtGeneral.Rows.Count > 0 Then
                traeDatos("catClientesInformacionCredito", "upCClientesInformacionCredito", ldtClientesInformacionCredito, 1, "codigoCliente", ldtGeneral.Rows(0).Item(campo.codigoCliente))
                traeDatos("venVentasCredito", "upCVentasCredito", ldtClientesVentasCreditoCab, 2, "codigoCliente", ldtGeneral.Rows(0).Item(campo.codigoCliente), "codigoSucursal", codigoSucursal)

                traeDatos("venVentasCredito", "upCVentasCredito", ldtClientesVentasCreditoDet, 4, "codigoCliente", ldtGeneral.Rows(0).Item(campo.codigoCliente), "codigoSucursal", codigoSucursal)
                traeDatos("venPagos", "upCPagos", ldtPagos, 1, "codigoCliente", ldtGeneral.Rows(0).Item(campo.codigoCliente), "codigoSucursal", codigoSucursal)
            End If
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads only the customer rows matching the name (option 3). The credit table is emptied but
    ''' not refilled, so prInformacionCredito has no row 0 after this call until another load fills
    ''' it.
    ''' </summary>
    Public Function FillDataPorNombre(ByVal nombreCliente As String, ByVal codigoSucursal As Integer) As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.VariosObjetos Then
                Throw New Exception("No se puede consultar un registro si se seleccionó la consulta de muchos")
            End If
            ldtGeneral.Rows.Clear()
            ldtClientesInformacionCredito.Rows.Clear()
            traeDatos("catClientesCat", "upCClientes", ldtGeneral, 3, "nombreCliente", nombreCliente)


            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads the customer whose RFC matches through option 4 of upCClientes; like
    ''' FillDataPorNombre, it leaves the credit table empty.
    ''' </summary>
    Public Function FillData(ByVal RFC As String) As Boolean
        Try
            If muTipoConsulta = uTipoConsulta.VariosObjetos Then
                Throw New Exception("No se puede consultar un registro si se seleccionó la consulta de muchos")
            End If

            ldtGeneral.Rows.Clear()
            ldtClientesInformacionCredito.Rows.Clear()
            traeDatos("catClientesCat", "upCClientes", ldtGeneral, 4, "RFC", RFC)
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Clears the base data through MyBase first, then empties the listing table and every
    ''' dependent table this class loads.
    ''' </summary>
    Public Sub limpiarDatos()
        Try
            MyBase.limpiarDatos()
            ldtClientesListado.Clear()
            ldtClientesInformacionCredito.Clear()
            ldtClientesVentasCreditoCab.Clear()
            ldtClientesVentasCreditoDet.Clear()
            ldtPagos.Clear()
        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends a blank customer row, with the current time in its date slot, and a blank credit row
    ''' of zeros and False values; both are in the Added state, so the next Guardar inserts them.
    ''' The cast requires ldtGeneral to actually be a ClientesDTDataTable. Because prUnRegistro and
    ''' prInformacionCredito read row 0, these new rows are the ones they expose only when the
    ''' tables were empty beforehand.
    ''' </summary>
    Public Sub addItem()
        Try
            CType(ldtGeneral, ClientesDS.ClientesDTDataTable).AddClientesDTRow("", "", "", Now, "", "", "", "", "", "", "", "", "", "", "", CType(0, Short), "", 0)
            ldtClientesInformacionCredito.AddClientesInformacionCreditoDTRow(0, "", 0, CType(0, Short), 0, False, False, False, 0, 0, 0, 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other table properties, this one can be set, which replaces the listing table
    ''' reference that FillDataListado later clears and fills.
    ''' </summary>
    Public Property prListadoDT() As ClientesDS.ClientesListadoDTDataTable
        Get
            Try
                Return ldtClientesListado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As ClientesDS.ClientesListadoDTDataTable)
            Try
                ldtClientesListado = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Exposes the header table that the FillData overloads fill with option 2 and that the private
    ''' cancelarPago fills with option 5.
    ''' </summary>
    Public ReadOnly Property prVentasCreditoCabDT() As ClientesDS.VentasCreditoCabDTDataTable
        Get
            Try
                Return ldtClientesVentasCreditoCab
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Exposes the detail table keyed by the three-column constraint from FillData by code.
    ''' </summary>
    Public ReadOnly Property prVentasCreditoDetDT() As ClientesDS.VentasCreditoDetDTDataTable
        Get
            Try
                Return ldtClientesVentasCreditoDet
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Exposes the payments loaded for the current customer and branch.
    ''' </summary>
    Public ReadOnly Property prPagosDT() As ClientesDS.PagosDTDataTable
        Get
            Try
                Return ldtPagos
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Reads or writes one field of the first customer row; the campo value widens to Integer, so
    ''' it selects the column by position and its order must match the table's columns. With no rows
    ''' loaded, both accessors raise the wrapped exception.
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
    ''' Same access pattern as prUnRegistro, over row 0 of the credit table, with the credito value
    ''' selecting the column by position.
    ''' </summary>
    Public Property prInformacionCredito(ByVal dato As credito) As Object
        Get
            Try
                Return ldtClientesInformacionCredito.Rows(0).Item(dato)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As Object)
            Try
                ldtClientesInformacionCredito.Rows(0).Item(dato) = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Writes the pending changes: customer rows first, then credit rows, so an inserted customer's
    ''' generated code is already on its credit rows before those are inserted. Each row's RowState
    ''' picks the procedure (upI for Added, upM for Modified) and the option number (0 for insert, 1
    ''' otherwise), and Unchanged rows are skipped.
    ''' </summary>
    Private Function afectarBD() As Boolean
        Try
            Dim _Procedimiento As String = ""
            Dim _Key As String = ""
            Dim lintOpcion As Integer

            For Each rowClientes As ClientesDS.ClientesDTRow In ldtGeneral.Rows
                With rowClientes
                    ' A deleted row can only be read in its original version: upEClientes gets its
                    ' code and removes the customer with its credit information.
                    If .RowState = DataRowState.Deleted Then
                        MyBase.afectarBD("catClientesCat", "upEClientes", "", 1, "codigoCliente", .Item("codigoCliente", DataRowVersion.Original))
                        Continue For
                    End If

                    If .RowState = DataRowState.Added Then
                        _Procedimiento = "upIClientes"
                        _Key = "codigoCliente"
                        lintOpcion = 0
                    ElseIf .RowState = DataRowState.Deleted Then
                        _Procedimiento = "upEClientes"
                        _Key = ""
                        lintOpcion = 1
                    ElseIf .RowState = DataRowState.Modified Then
                        _Procedimiento = "upMClientes"
                        _Key = ""
                        lintOpcion = 1
                    ElseIf .RowState = DataRowState.Unchanged Then
                        Continue For
                    End If

                    ' Every customer column is sent as a name/value pair; _Key names the insert's
                    ' output parameter, which is read back after the call.
                    Call MyBase.afectarBD("catClientesCat", _Procedimiento, _Key, lintOpcion, "codigoCliente", .codigoCliente, "nombreCliente", .nombreCliente,
                                        "aliasCliente", .aliasCliente, "RFC", .RFC, "fechaAlta", .fechaAlta, "estatus", .estatus, "tipoCliente", .tipoCliente, "direccion", .direccion,
                                        "colonia", .colonia, "codigoPostal", .codigoPostal, "ciudad", .ciudad, "municipioDelegacion", .municipioDelegacion, "estado", .estado,
                                        "telefono", .telefono, "observaciones", .observaciones, "mensaje", .mensaje, "tipoPrecio", .tipoPrecio, "correoElectronico", .correoElectronico, "codigoFormaPagoFacturaCredito", .codigoFormaPagoFacturaCredito)

                    ' The new customer code comes back in the "@codigoCliente" output parameter of
                    ' the insert. It is written to the inserted row, and every credit row takes
                    ' it, so this relies on ldtGeneral holding a single new customer.
                    If .RowState = DataRowState.Added Then
                        ' The code column is unlocked before the generated value is written;
                        ' writing to a ReadOnly column would throw.
                        ldtGeneral.Columns(campo.codigoCliente).ReadOnly = False
                        .Item(campo.codigoCliente) = lcnConexion.Command.Parameters("@" & _Key).Value
                        For Each rowCliente As ClientesDS.ClientesInformacionCreditoDTRow In ldtClientesInformacionCredito
                            rowCliente.codigoCliente = .Item(campo.codigoCliente)
                        Next
                    ElseIf .RowState = DataRowState.Modified Then

                    End If
                End With
            Next


            ' Credit rows are written only after all customers, so Added credit rows now carry the
            ' code copied from the inserted customer.
            For Each rowClientesInformacionCredito As ClientesDS.ClientesInformacionCreditoDTRow In ldtClientesInformacionCredito
                With rowClientesInformacionCredito
                    ' Deleted credit rows went away with their customer (upEClientes); unchanged ones
                    ' have nothing to write.
                    If .RowState = DataRowState.Deleted OrElse .RowState = DataRowState.Unchanged Then Continue For

                    If .RowState = DataRowState.Added Then
                        _Procedimiento = "upIClientesInformacionCredito"
                        _Key = "codigoCliente"
                        lintOpcion = 0
                    ElseIf .RowState = DataRowState.Modified Then
                        _Procedimiento = "upMClientesInformacionCredito"
                        _Key = ""
                        lintOpcion = 1
                    End If

                    ' The key argument here is always "", so no output value is read back for
                    ' credit rows.
                    Call MyBase.afectarBD("catClientesInformacionCredito", _Procedimiento, "", lintOpcion, "codigoCliente", .codigoCliente, "tipoPrecio", .tipoPrecio, "limiteCredito", .limiteCredito,
                            "diasCredito", .diasCredito, "descuentoGeneral", .descuentoGeneral, "emitirContraVales", .emitirContraVales, "limitarCredito", .limitarCredito,
                            "suspendido", .suspendido, "porcentajeCopago", .porcentajeCopago, "importeCopago", .importeCopago)

                End With
            Next

            ' The result is True whenever no exception occurred; failures reach the caller only as
            ' exceptions.
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar la BD de clientes", ex)
        End Try
    End Function
    ''' <summary>
    ''' Records a customer payment and spreads it over open credit sales. A new folio comes from the
    ''' customer-payments folio generator and is returned through folioPago; the payment row is then
    ''' inserted, the customer's credit sales for the branch are loaded with option 2, and the
    ''' payment is applied in the order the rows come back. The result reflects only the payment
    ''' insert.
    ''' </summary>
    Private Function afectarBDPagos(ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer, ByVal fechaPago As DateTime,
                            ByVal importePago As Double, ByVal configuracionGeneral As ConfiguracionGeneral, ByRef folioPago As String) As Boolean
        Try
            Dim lclsFolioPagos As New Folios(lcnConexion)
            Dim dtVentas As New ClientesDS.VentasCreditoCabDTDataTable
            Dim importePagar, sumarPago As Double
            Dim resultBD As Integer
            ' sumarPago keeps the original amount because importePago is used up as it is applied
            ' to sales.
            sumarPago = importePago

            folioPago = lclsFolioPagos.GeneraFolio(ConfiguracionesEspeciales.Foliadores.PagosDeClientes)

            ' The payment is inserted as not cancelled, with 1900-01-01 in fechaCancelacion, and
            ' records the logged-in user's IDUsuarioCifrado.
            resultBD = MyBase.afectarBD("venPagos", "upIPagos", "",
                                0, "folioPago", folioPago, "codigoSucursal", codigoSucursal, "codigoCliente", codigoCliente, "fechaPago", fechaPago, "importePago", importePago, "cancelado", False,
                                "fechaCancelacion", New DateTime(1900, 1, 1), "codigoUsuario", configuracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)

            traeDatos("venVentasCredito", "upCVentasCredito", dtVentas, 2, "codigoCliente", codigoCliente, "codigoSucursal", codigoSucursal)

            For i = 0 To dtVentas.Rows.Count - 1
                With dtVentas(i)

                    ' Each sale with a positive saldo takes the smaller of its saldo and what is
                    ' left. Example: payment 700, saldos 300, 0, 500: the first takes 300 (400
                    ' left), the second is skipped, the third takes 400 and the loop stops at 0.
                    If (.saldo > 0 And .saldo <= importePago) Then
                        importePagar = .saldo
                        importePago = importePago - .saldo

                    ElseIf (.saldo > 0 And .saldo > importePago) Then
                        importePagar = importePago
                        importePago = 0
                    Else
                        Continue For
                    End If

                    ' Option 2 of upMVentasCredito receives the amount applied to this sale
                    ' together with the payment date and folio.
                    MyBase.afectarBD("venVentasCredito", "upMVentasCredito", "",
                                 2, "folioVenta", .folioVenta, "codigoSucursal", .codigoSucursal, "codigoCliente", .codigoCliente, "pagos", importePagar,
                                 "fechaPago", fechaPago, "folioPago", folioPago)

                    If importePago = 0 Then
                        Exit For
                    End If
                End With
            Next

            ' Option 3 of upMClientesInformacionCredito receives the full original amount. Any
            ' remainder left after the last open sale is not written to a sale.
            MyBase.afectarBD("catClientesInformacionCredito", "upMClientesInformacionCredito", "",
                                     3, "codigoCliente", codigoCliente,
                                     "saldo", sumarPago)

            Return resultBD > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar la BD ,en los pagos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reverses a payment. It looks the payment up by folio, branch and customer and returns False,
    ''' writing nothing, when it is not found. The reversed amount first reduces the customer's
    ''' saldoAFavor; whatever remains is added back to saldo and taken off the pagos of the sales
    ''' loaded with option 5. Finally, the payment is marked cancelled and the credit row is
    ''' rewritten with option 7.
    ''' </summary>
    Private Function cancelarPago(ByVal folioPago As String, ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer, ByVal codigoUsuarioCancelacion As String) As Boolean
        Try
            Dim importeRestablecer, saldoFin, importeAplicado, saldoAFavor As Double
            Dim dtPagos As New ClientesDS.PagosDTDataTable
            Dim dtClientesInformacionCredito As New ClientesDS.ClientesInformacionCreditoDTDataTable
            Dim dtVentas As New ClientesDS.VentasCreditoCabDTDataTable
            Dim resultBD As Integer

            traeDatos("venPagos", "upCPagos", dtPagos, 2, "folioPago", folioPago, "codigoSucursal", codigoSucursal, "codigoCliente", codigoCliente)
            If dtPagos.Rows.Count = 0 Then
                Return False
            End If

            ' Row 0 of this credit table is read below, so a customer without credit information
            ' ends in the wrapped exception.
            traeDatos("catClientesInformacionCredito", "upCClientesInformacionCredito", dtClientesInformacionCredito, 1, "codigoCliente", codigoCliente)

            ' Sales are loaded into the instance's header table, so prVentasCreditoCabDT
            ' afterwards shows the option 5 rows used for the reversal.
            traeDatos("venVentasCredito", "upCVentasCredito", ldtClientesVentasCreditoCab, 5, "codigoCliente", codigoCliente, "codigoSucursal", codigoSucursal)

            importeRestablecer = dtPagos(0).importePago
            saldoFin = dtClientesInformacionCredito(0).saldo
            saldoAFavor = dtClientesInformacionCredito(0).saldoAFavor

            ' Example: payment 500 with saldoAFavor 200 leaves 300 to restore and saldoAFavor 0.
            ' Payment 100 with saldoAFavor 300 leaves saldoAFavor 200 and nothing to restore, so
            ' no sale is touched and saldo stays the same.
            If saldoAFavor > 0 Then

                If (importeRestablecer >= saldoAFavor) Then
                    importeRestablecer = importeRestablecer - saldoAFavor
                    saldoAFavor = 0
                Else
                    saldoAFavor = saldoAFavor - importeRestablecer
                    importeRestablecer = 0
                End If
            End If
            If importeRestablecer > 0 Then
                ' Continuing the 500/200 example with a saldo of 1000: 1000 + (300 - 0) = 1300.
                saldoFin = saldoFin + (importeRestablecer - saldoAFavor)

                For i = 0 To ldtClientesVentasCreditoCab.Rows.Count - 1
                    With ldtClientesVentasCreditoCab(i)

                        ' Each sale gives back up to its pagos. A sale whose pagos is 0 still gets
                        ' an upMVentasCredito call with 0, and the remaining amount stays the
                        ' same.
                        If (importeRestablecer > .pagos) Then
                            importeAplicado = .pagos
                            importeRestablecer = importeRestablecer - .pagos
                        ElseIf (importeRestablecer <= .pagos) Then
                            importeAplicado = importeRestablecer
                            importeRestablecer = 0
                        End If

                        MyBase.afectarBD("venVentasCredito", "upMVentasCredito", "",
                                     4, "folioVenta", .folioVenta, "codigoSucursal", .codigoSucursal, "codigoCliente", .codigoCliente, "pagos", importeAplicado)
                    End With

                    If importeRestablecer = 0 Then
                        Exit For
                    End If
                Next

            End If

            ' The payment is marked cancelled with the cancelling user, and resultBD receives the
            ' result of that call.
            resultBD = MyBase.afectarBD("venPagos", "upMPagos", "",
                                 1, "folioPago", folioPago, "codigoSucursal", codigoSucursal, "codigoCliente", codigoCliente, "codigoUsuarioCancelacion", codigoUsuarioCancelacion)

            ' Option 7 writes both the recalculated saldo and the remaining saldoAFavor.
            MyBase.afectarBD("catClientesInformacionCredito", "upMClientesInformacionCredito", "",
                                     7, "codigoCliente", codigoCliente,
                                     "saldo", saldoFin, "saldoAFavor", saldoAFavor)

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar la BD, cancelacion pagos", ex)
        End Try
    End Function


    ''' <summary>
    ''' Spends a credit balance on open credit sales for the branch, using the same smaller-of rule
    ''' as payments. Each touched sale is rewritten with option 1, with pagos raised by the applied
    ''' amount and its existing importeNeto, fechaPago and folioPago. Example: balance 250 against
    ''' saldos 100 and 400: the first sale's pagos grows by 100, the second by 150. The result comes
    ''' from the final credit update (option 6), which sends only the customer code.
    ''' </summary>
    Private Function aplicarSaldoAFavor(ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer, ByVal saldoAFavor As Double) As Boolean
        Try
            Dim importePagos, importeAplicado As Double
            Dim dtVentas As New ClientesDS.VentasCreditoCabDTDataTable
            Dim resultBD As Integer
            importePagos = saldoAFavor
            traeDatos("venVentasCredito", "upCVentasCredito", dtVentas, 2, "codigoCliente", codigoCliente, "codigoSucursal", codigoSucursal)

            For i = 0 To dtVentas.Rows.Count - 1
                With dtVentas(i)

                    If (.saldo > 0 And .saldo <= saldoAFavor) Then
                        importeAplicado = .saldo
                        saldoAFavor = saldoAFavor - .saldo
                    ElseIf (.saldo > 0 And .saldo > saldoAFavor) Then
                        importeAplicado = saldoAFavor
                        saldoAFavor = 0
                    Else
                        Continue For
                    End If

                    MyBase.afectarBD("venVentasCredito", "upMVentasCredito", "",
                                         1, "folioVenta", .folioVenta, "codigoSucursal", .codigoSucursal, "codigoCliente", .codigoCliente, "importeNeto", .importeNeto, "pagos", .pagos + importeAplicado,
                                         "fechaPago", .fechaPago, "folioPago", .folioPago)

                    If saldoAFavor = 0 Then
                        Exit For
                    End If
                End With
            Next


            resultBD = MyBase.afectarBD("catClientesInformacionCredito", "upMClientesInformacionCredito", "",
                                     6, "codigoCliente", codigoCliente)

            Return resultBD > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar la BD ,en aplicar el saldo a favor", ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs afectarBD inside its own transaction when UsaTransaccionInterna is True: commit on
    ''' success, rollback before rethrowing on any error. With False, the caller owns the
    ''' transaction and nothing is rolled back here.
    ''' </summary>
    Public Function Guardar(ByVal UsaTransaccionInterna As Boolean) As Boolean
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Dim resultado As Boolean = afectarBD()

            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return resultado
        Catch ex As Exception
            If UsaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el catalogo de clientes", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same transaction wrapper as Guardar, around aplicarSaldoAFavor.
    ''' </summary>
    Public Function GuardarSaldoAFavor(ByVal UsaTransaccionInterna As Boolean, ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer,
                              ByVal saldoAFavor As Double) As Boolean
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Dim resultado As Boolean = aplicarSaldoAFavor(codigoSucursal, codigoCliente, saldoAFavor)

            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return resultado
        Catch ex As Exception
            If UsaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el saldo a favor pago del cliente", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same transaction wrapper around afectarBDPagos; folioPago is passed through ByRef, so the
    ''' caller gets the generated folio.
    ''' </summary>
    Public Function GuardarPago(ByVal UsaTransaccionInterna As Boolean, ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer, ByVal fechaPago As DateTime,
                                ByVal importePago As Double, ByVal cnf As ConfiguracionGeneral, ByRef folioPago As String) As Boolean
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Dim resultado As Boolean = afectarBDPagos(codigoSucursal, codigoCliente, fechaPago, importePago, cnf, folioPago)

            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return resultado
        Catch ex As Exception
            If UsaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el pago del cliente", ex)
        End Try
    End Function


    ''' <summary>
    ''' Public overload that differs from the private cancelarPago by its leading Boolean. The inner
    ''' call, without that Boolean, resolves to the private worker.
    ''' </summary>
    Public Function cancelarPago(ByVal UsaTransaccionInterna As Boolean, ByVal folioPago As String, ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer,
                                ByVal codigoUsuarioCancelacion As String) As Boolean
        Try
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If

            Dim resultado As Boolean = cancelarPago(folioPago, codigoSucursal, codigoCliente, codigoUsuarioCancelacion)

            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If

            Return resultado
        Catch ex As Exception
            If UsaTransaccionInterna Then
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el pago del cliente", ex)
        End Try
    End Function

    ''' <summary>
    ''' Available credit is limiteCredito - saldo + saldoAFavor; for example 5000 - 1200 + 300 =
    ''' 4100. The function name doubles as the result variable.
    ''' </summary>
    Public Function creditoDisponible(ByVal codigoCliente As Integer) As Double
        Try
            Dim dtCliente As New ClientesDS.ClientesInformacionCreditoDTDataTable

            traeDatos("catClientesInformacionCredito", "upCClientesInformacionCredito", dtCliente, 1, "codigoCliente", codigoCliente)

            If dtCliente.Rows.Count > 0 Then
                With dtCliente(0)
                    creditoDisponible = .limiteCredito - .saldo + .saldoAFavor
                End With
            Else
                ' This exception is caught by the Catch below and rethrown wrapped in the general
                ' credit message.
                Throw New Exception("No existe el cliente en el catálogo")
            End If

            Return creditoDisponible
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el credito disponible de un cliente", ex)
        End Try
    End Function

    ''' <summary>
    ''' Prints a payment receipt. With a folio, the payment is looked up by folio and the configured
    ''' branch, and False is returned when either the payment or its customer is missing. With an
    ''' empty folio, it prints a sample receipt: customer 1, 500, the current time, the logged-in
    ''' user and a fixed barcode; EncabezadoTicketGeneral is told this through its second argument.
    ''' </summary>
    Public Function ticketPago(ByVal folioPago As String, ByVal reimpresion As Boolean, ByVal clsConfiguracionGeneral As ConfiguracionGeneral,
                                Optional ByVal abrirCajon As Boolean = False) As Boolean
        Try
            Dim Ticket As New Ticket(clsConfiguracionGeneral)
            Dim usuario As New Torvavan.TI.CalleRo.UsuarioLogueado(lcnConexion, "torvavan")
            Dim strNombCliente, strCajero As String
            Dim codigoCliente As Integer
            Dim codigoUsuario As String
            Dim fechaPago As DateTime
            Dim importePago As Double
            Dim cantidadColumnas As Integer
            Dim dtPagos As New ClientesDS.PagosDTDataTable
            Dim dtCliente As New ClientesDS.ClientesDTDataTable

            strCajero = ""
            strNombCliente = ""

            cantidadColumnas = Ticket.prColumnasTicket
            ' The width is capped at 47 columns for the lines built below.
            If cantidadColumnas > 47 Then
                cantidadColumnas = 47
            End If

            If folioPago <> "" Then
                traeDatos("venPagos", "upCPagos", dtPagos, 2, "folioPago", folioPago, "codigoSucursal", clsConfiguracionGeneral.prCodigoSucursal)

                If dtPagos.Rows.Count = 0 Then
                    Return False
                End If
                codigoCliente = dtPagos(0).codigoCliente
                codigoUsuario = dtPagos(0).codigoUsuario
                fechaPago = dtPagos(0).fechaPago
                importePago = dtPagos(0).importePago

            Else
                codigoUsuario = clsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
                codigoCliente = 1
                fechaPago = Now
                importePago = 500
            End If

            traeDatos("catClientesCat", "upCClientes", dtCliente, 1, "codigoCliente", codigoCliente)

            If dtCliente.Rows.Count = 0 Then
                Return False
            End If

            ' LoguearByID returns a string, and only the exact text "True" fills in the cashier
            ' name; otherwise the CAJERO line stays blank.
            If usuario.LoguearByID(codigoUsuario, 1) = "True" Then
                strCajero = usuario.NombUsuario
            End If

            Ticket.EncabezadoTicketGeneral(reimpresion, (folioPago = ""))

            Ticket.AnadirLineaCabeza(" ")

            Ticket.AnadirLineaCabeza(Ticket.centrarTexto("***   ABONO DE CLIENTE   ***"))

            Ticket.AnadirLineaCabeza(" ")
            Ticket.AnadirLineaCabeza(" ")

            Dim lineaTicket As String = ""

            ' The month abbreviation and the short-time format ({0:t}) follow the current culture
            ' and are upper-cased.
            lineaTicket = ((fechaPago.Date.ToString("dd/MMM/yyyy").ToUpper) & " " & (String.Format("{0:t}", fechaPago).ToUpper))

            Ticket.AnadirLineaCabeza(Ticket.alinearTextoDerecha(lineaTicket))
            Ticket.AnadirLineaCabeza("CLIENTE: " & dtCliente(0).nombreCliente.Trim.ToUpper)
            Ticket.AnadirLineaCabeza("CAJERO: " & strCajero.Trim)
            Ticket.AnadirLineaSubcabeza(StrDup(cantidadColumnas, "-"))
            Ticket.AnadirLineaSubcabeza(" ")


            ' The line fills the width exactly: 15 characters of label, (columns - 27) spaces and
            ' a 12-character right-aligned amount; with 40 columns that is 15 + 13 + 12. Space
            ' needs a width of at least 27. Right keeps the last 12 characters, so 1234.5 becomes
            ' "$ 1,234.50" padded on the left.
            lineaTicket = ("IMPORTE ABONO: " & Space(cantidadColumnas - 27) & Right(Space(12) & Format(importePago, "$ ###,##0.00"), 12))
            lineaTicket = Ticket.cambiarCaracteres(lineaTicket)

            Ticket.AnadirElemento(Ticket.alinearTextoDerecha(lineaTicket))
            Ticket.AnadirElemento(" ")
            Ticket.AnadirElemento(" ")

            lineaTicket = ("Son: (") & Ticket.ConLetra(importePago) & " )"
            Ticket.AnadirTotal(lineaTicket)

            Ticket.AnadirTotal(" ")
            ' The barcode carries the real folio, or a fixed placeholder value for the sample
            ' receipt.
            If folioPago <> "" Then
                Ticket.AnadirCodigoBarras(folioPago)
            Else
                Ticket.AnadirCodigoBarras("A000000001")
            End If

            Ticket.ImprimirTicket()
            Return True

        Catch ex As Exception

            Throw New Exception("Error al tratar de imprimir el ticket de pago de clientes.", ex)
        End Try
    End Function

End Class
