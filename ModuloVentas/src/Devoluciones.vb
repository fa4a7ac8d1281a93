' Records sales returns in the database, adjusts client credit balances for credit returns, reads
' returns back and prints their tickets. A return is written as one header through
' GrabaDevolucionCab, which calls AfectaBD with @Tipo 1, and then one GrabaDevolucionDet call per
' line, which sends @Tipo 2 to the same upIDevoluciones procedure with the same folio. Reads go
' through UpCDevoluciones, and the @Tipo value picks which query runs. Every method shares
' lcnConexion.Command and clears its parameters before building its own. Ticket printing loads a
' return, then writes the header, detail and totals sections in that order, and the detail section
' passes the running total to the totals section.
Imports System.Data.SqlClient
Public Class Devoluciones
    Inherits ProyectoBase.ClaseBase

#Region "Declaraciones"
    Private clsInventarios As ModuloInventarios.Inventarios
    Private clsFolios As ModuloCatalogos.Folios
    Public Enum TipoConsulta As Integer
        CAB_por_folio_Venta = 1
        DET_por_folio_Venta = 2
        CAB_por_folio_Devolucion = 3
        DET_por_folio_Devolucion = 4
    End Enum
    ''' <summary>
    ''' GrabaDevolucionCab turns Contado into the character 'C' and any other value into 'R'. Only
    ''' 'R' triggers the client balance update.
    ''' </summary>
    Public Enum TipoDevolucion As Integer
        Credito = 2
        Contado = 1
    End Enum
    ''' <summary>
    ''' Holds the folio last passed to the header overload of AfectaBD. That overload returns this
    ''' value when the insert succeeds.
    ''' </summary>
    Private sFolio As String = String.Empty
#End Region

    Public Enum rangoFechas
        delDia = 1
        ultimaSemana = 2
        delMes = 3
        mesAnterior = 4
    End Enum

    Public Enum tipoCosultaVentas As Integer
        listadoDosDias = 1
        listadoUnaSemana = 2
        listadoUnMes = 3
    End Enum

    ''' <summary>
    ''' Both helper objects are built on the same connection that is handed to the base class, so
    ''' everything done through this instance uses that one connection.
    ''' </summary>
    Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion)
        MyBase.New(cn)
        clsInventarios = New ModuloInventarios.Inventarios(cn)
        clsFolios = New ModuloCatalogos.Folios(cn)
        Try
        Catch Ex As Exception
            Throw New Exception("Error al intentar instanciar el objeto", Ex)
        End Try
    End Sub

#Region "Graba Basado en Tablas"

#End Region

#Region "Areas Para Afectar"

    ''' <summary>
    ''' Funcion Privada que afecta varias tablas BD.
    ''' </summary>
    ''' <param name="folio">Debe ser el ultimo Folio OBTENIDO</param>
    ''' <returns>Devuelve un String con el Folio.
    ''' Y un "" en caso de que algo salio mal</returns>
    ''' <remarks>La funcion AfectaBD(), se podra llamar:
    ''' 1. Cuando una compra a CONTADO, se genere una VENTA.
    ''' 2. Cuando lo definas pertinente.</remarks>
    Private Function AfectaBD(ByVal folio As String, ByVal codSucursal As Integer, ByVal tipoDev As Char, ByVal folioVenta As String, ByVal codCliente As Integer, ByVal codCaja As Integer, ByVal codUsuario As String, ByVal codAutoriza As String, ByVal subTotal As Double, ByVal impteDescto As Double, ByVal impteIva As Double, ByVal impteRedondeo As Double, ByVal impteCopago As Double) As String
        ' Sends @Tipo 1 to upIDevoluciones with the header fields in @V1 to @V14. It also sends
        ' zeros or empty strings in @V15 to @V26, because the same procedure receives detail rows
        ' and every parameter is supplied on each call. It returns the folio only when
        ' ExecSPNonQuery reports at least one affected row. Otherwise it returns "", and it also
        ' returns "" when any exception occurs, since the exception is swallowed here.
        Dim noReg As Integer = 0

        Try
            sFolio = folio

            With lcnConexion.Command
                With .Parameters
                    ' The command object is shared by every method in this class, so clearing
                    ' first keeps values from the previous call from being sent again.
                    .Clear()

                    'OPERACION A REALIZAR
                    .Add("@Tipo", SqlDbType.Int).Value = 1

                    'CAMPOS DE LA TABLA
                    .Add("@V1", SqlDbType.Char).Value = sFolio
                    ' Each Char parameter gets an explicit size: 10 for folios, 1 for the return
                    ' type and 5 for user codes. This fixes the width of the text sent for each.
                    .Item("@V1").Size = 10
                    .Add("@V2", SqlDbType.SmallInt).Value = codSucursal
                    ' tipoDev arrives as 'C' or 'R', as chosen in GrabaDevolucionCab.
                    .Add("@V4", SqlDbType.Char).Value = tipoDev
                    .Item("@V4").Size = 1
                    .Add("@V5", SqlDbType.Char).Value = folioVenta
                    .Item("@V5").Size = 10
                    .Add("@V6", SqlDbType.Int).Value = codCliente
                    .Add("@V7", SqlDbType.SmallInt).Value = codCaja
                    .Add("@V8", SqlDbType.Char).Value = codUsuario
                    .Item("@V8").Size = 5
                    .Add("@V9", SqlDbType.Char).Value = codAutoriza
                    .Item("@V9").Size = 5
                    .Add("@V10", SqlDbType.Money).Value = subTotal
                    .Add("@V11", SqlDbType.Money).Value = impteDescto
                    .Add("@V12", SqlDbType.Money).Value = impteIva
                    .Add("@V13", SqlDbType.Money).Value = impteRedondeo
                    .Add("@V14", SqlDbType.Money).Value = impteCopago
                    'EL SIGUIENTE CAMPO LO DESHABILITE
                    .Add("@V15", SqlDbType.Char).Value = ""
                    .Add("@V16", SqlDbType.Int).Value = 0
                    .Add("@V17", SqlDbType.Char).Value = ""
                    .Add("@V18", SqlDbType.Char).Value = ""
                    .Add("@V19", SqlDbType.SmallMoney).Value = 0
                    .Add("@V20", SqlDbType.Money).Value = 0
                    .Add("@V21", SqlDbType.Money).Value = 0
                    .Add("@V22", SqlDbType.SmallMoney).Value = 0
                    .Add("@V23", SqlDbType.Money).Value = 0
                    .Add("@V24", SqlDbType.SmallInt).Value = 0
                    .Add("@V25", SqlDbType.SmallMoney).Value = 0
                    .Add("@V26", SqlDbType.Money).Value = 0


                End With
                .CommandText = "upIDevoluciones"
                .CommandType = CommandType.StoredProcedure
            End With

            ' Zero affected rows is treated as a failed insert, and the caller then receives "".
            noReg = lcnConexion.ExecSPNonQuery()
            If noReg > 0 Then
                Return sFolio
            Else
                Return ""
            End If

        Catch Ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Funcion Privada que afecta las tablas VenDevolucionesDet.
    ''' </summary>
    ''' <returns>Devuelve un Falso en caso de que algo haya salido mal</returns>
    Private Function AfectaBD(ByVal folioDevol As String, ByVal codigoSucursal As Integer, ByVal codProducto As Integer, ByVal renglon As String, ByVal codRelacionado As String, ByVal cantidad As Double, ByVal costoUnitario As Double, ByVal precioUnitario As Double, ByVal prctDescto As Double, ByVal impteDescto As Double, ByVal codTasaIva As Double, ByVal prctTasaIva As Double, ByVal impteTasaIva As Double) As Boolean
        ' Mirror image of the header overload: it sends @Tipo 2, blanks in the header slots @V1 to
        ' @V14, and the line values in @V15 to @V26. It returns True only when at least one row is
        ' affected, and any exception turns into False.
        Dim noReg As Integer = 0
        Dim vResultado As Boolean = False
        Try
            With lcnConexion.Command
                With .Parameters
                    .Clear()
                    .Add("@V1", SqlDbType.Char).Value = ""
                    ' The branch code is the only header slot that gets a real value on a detail
                    ' call.
                    .Add("@V2", SqlDbType.SmallInt).Value = codigoSucursal
                    .Add("@V4", SqlDbType.Char).Value = ""
                    .Add("@V5", SqlDbType.Char).Value = ""
                    .Add("@V6", SqlDbType.Int).Value = 0
                    .Add("@V7", SqlDbType.SmallInt).Value = 0
                    .Add("@V8", SqlDbType.Char).Value = ""
                    .Add("@V9", SqlDbType.Char).Value = ""
                    .Add("@V10", SqlDbType.Money).Value = 0
                    .Add("@V11", SqlDbType.Money).Value = 0
                    .Add("@V12", SqlDbType.Money).Value = 0
                    .Add("@V13", SqlDbType.Money).Value = 0
                    .Add("@V14", SqlDbType.Money).Value = 0

                    'OPERACION A REALIZAR
                    .Add("@Tipo", SqlDbType.Int).Value = 2

                    'CAMPOS DE LA TABLA
                    .Add("@V15", SqlDbType.Char).Value = folioDevol
                    .Item("@V15").Size = 10
                    .Add("@V16", SqlDbType.Int).Value = codProducto
                    .Add("@V17", SqlDbType.Char).Value = renglon
                    .Item("@V17").Size = 18
                    .Add("@V18", SqlDbType.Char).Value = codRelacionado
                    .Item("@V18").Size = 13
                    ' Quantity and the discount and tax percentages go as SmallMoney, while unit
                    ' prices and amounts go as Money.
                    .Add("@V19", SqlDbType.SmallMoney).Value = cantidad
                    .Add("@V20", SqlDbType.Money).Value = costoUnitario
                    .Add("@V21", SqlDbType.Money).Value = precioUnitario
                    .Add("@V22", SqlDbType.SmallMoney).Value = prctDescto
                    .Add("@V23", SqlDbType.Money).Value = impteDescto
                    .Add("@V24", SqlDbType.SmallInt).Value = codTasaIva
                    .Add("@V25", SqlDbType.SmallMoney).Value = prctTasaIva
                    .Add("@V26", SqlDbType.Money).Value = impteTasaIva
                End With

                .CommandText = "upIDevoluciones"
                .CommandType = CommandType.StoredProcedure
            End With

            noReg = lcnConexion.ExecSPNonQuery()
            If noReg > 0 Then
                Return True
            Else
                Return False
            End If


        Catch Ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Funcion privada que permite hacer CUALQUIER tipo de consulta a la BD, para el Sub Modulo de Devoluciones.
    ''' </summary>
    ''' <param name="tipo">Especifica el tipo de consulta a realizar, puede tomar los siguientes valores:
    ''' 1.- Consulta todos los datos necesarios de la DEVOLUCION (de la tabla VenDevolucionesCab) con un determinado Folio de VENTA.
    ''' 2.- Consulta los DETALLES de la DEVOLUCION (de la tabla VenDevolucionesDet) con un determinado Folio de VENTA.  
    ''' 3.- Consulta todos los datos necesarios de la DEVOLUCION (de la tabla VenDevolucionesCab) con un determinado Folio de DEVOLUCION.
    ''' 4.- Consulta los DETALLES de la DEVOLUCION (de la tabla VenDevolucionesDet) con un determinado Folio de DEVOLUCION.  
    ''' </param>
    ''' <param name="folioVenta">Especifica el valor a buscar cuando el parametro opcion tenga valor 1,2</param>
    ''' <param name="folioDevol">Especifica el valor a buscar cuando el parametro opcion tenga valor 3,4</param>
    ''' <returns>Regresa la tabla con los datos consultados</returns>
    Private Function ConsultaBD(ByVal tipo As TipoConsulta, ByVal folioVenta As String, ByVal folioDevol As String, ByVal codigoSucursal As String, ByVal codProducto As Integer, ByRef DevolucionCAB As DevolucionesDS.venDevolucionesCabDataTable) As DevolucionesDS.venDevolucionesCabDataTable

        ' Fills the caller's DevolucionCAB table with the UpCDevoluciones result for the given
        ' TipoConsulta and returns that same table object. Both folios are always sent, and tipo
        ' decides which one the procedure filters on. A failure is rethrown with a Spanish message
        ' that wraps the original exception.
        Try

            With lcnConexion.Command
                With .Parameters
                    .Clear()
                    .Add("@FolioVenta", SqlDbType.Char).Value = folioVenta
                    .Item("@FolioVenta").Size = 10
                    ' codigoSucursal is a String here but goes through an Int parameter, so it has
                    ' to hold a whole number.
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@FolioDevol", SqlDbType.Char).Value = folioDevol
                    .Item("@FolioDevol").Size = 10
                    .Add("@CodProducto", SqlDbType.SmallInt).Value = codProducto
                    .Add("@Tipo", SqlDbType.Int).Value = tipo
                End With

                .CommandType = CommandType.StoredProcedure
                .CommandText = "UpCDevoluciones"
            End With

            ' The rows land directly in the table the caller passed in, so the return value and
            ' the argument refer to the same data.
            lcnConexion.ExecSPQuery(DevolucionCAB, False, SchemaType.Source, True)

            Return DevolucionCAB
        Catch Ex As Exception
            Throw New Exception("Ocurrio un error al consultar las Devoluciones", Ex)
        End Try
    End Function

    Private Sub ConsultaBD(ByVal opcion As Short, ByVal folioDevolucion As String, ByVal codigoSucursal As Integer, ByVal DTDevolucion As DevolucionesDS.DevolucionDTDataTable)
        ' Sub variant that fills a DevolucionDT table. It fixes the sale folio to "" and the
        ' product to 0, so only the return folio, the branch and opcion steer the query. FillData
        ' and TicketDevolucion call it with option 6.
        Try
            With lcnConexion.Command
                With .Parameters
                    .Clear()
                    .Add("@FolioVenta", SqlDbType.Char).Value = ""
                    .Item("@FolioVenta").Size = 10
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@FolioDevol", SqlDbType.Char).Value = folioDevolucion
                    .Item("@FolioDevol").Size = 10
                    .Add("@CodProducto", SqlDbType.SmallInt).Value = 0
                    .Add("@Tipo", SqlDbType.Int).Value = opcion
                End With

                .CommandType = CommandType.StoredProcedure
                .CommandText = "UpCDevoluciones"
            End With

            lcnConexion.ExecSPQuery(DTDevolucion, True, SchemaType.Source, True)

        Catch ex As Exception
            Throw New Exception("Ocurrio un error al consultar las Devoluciones", ex)

        End Try

    End Sub

    Private Overloads Sub traeDatos(ByVal folioVenta As String, ByVal folioDevol As String, ByVal codigoSucursal As Integer, ByVal codProducto As Integer, ByVal opcion As Integer, ByRef dtVentas As DataTable)
        ' Runs the same UpCDevoluciones query with every filter supplied by the caller and writes
        ' the rows into a plain DataTable. Here @CodProducto is sent as Int, while ConsultaBD
        ' sends it as SmallInt.
        Try
            With lcnConexion.Command

                'LLAMADA AL StoreProcedure
                .CommandType = CommandType.StoredProcedure
                .CommandText = "UpCDevoluciones"

                With .Parameters
                    .Clear()
                    .Add("@FolioVenta", SqlDbType.Char).Value = folioVenta
                    .Item("@FolioVenta").Size = 10
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@FolioDevol", SqlDbType.Char).Value = folioDevol
                    .Item("@FolioDevol").Size = 10
                    .Add("@CodProducto", SqlDbType.Int).Value = codProducto
                    .Add("@Tipo", SqlDbType.Int).Value = opcion
                End With
            End With
            lcnConexion.ExecSPQuery(dtVentas, True, SchemaType.Source, True)

        Catch Ex As Exception
            Throw New Exception("Ocurrio un error al consultar las ventas y devoluciones", Ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Funcion que graba los datos de la devolucion Cabeceras
    ''' </summary>
    ''' <returns>Devuelve un falso en caso de que algo salio mal</returns>
    Public Function GrabaDevolucionCab(ByVal folioDevolucion As String, ByVal CodigoSuc As Short, ByVal tipo As TipoDevolucion, ByVal folioVenta As String, ByVal codCliente As Integer, ByVal codigoCaja As Integer, ByVal codUsuarioCajero As String, ByVal codUsuarioAutorizacion As String, ByVal subTotal As Double, ByVal impteDescuento As Double, ByVal impteIva As Double, ByVal impteRedondeo As Double, ByVal impteCopago As Double) As String
        ' Maps TipoDevolucion to 'C' or 'R', writes the header, and for credit returns pushes the
        ' returned amount through the credit sale and the client's balances. It returns the folio
        ' from AfectaBD, or "" if the insert failed. Errors raised while updating balances are
        ' wrapped and rethrown.
        Dim tipoDevo As Char = Nothing
        If tipo = TipoDevolucion.Contado Then
            tipoDevo = "C"c
        Else
            tipoDevo = "R"c
        End If

        Try

            Dim dtVentaCredCab As New ModuloCatalogos.ClientesDS.VentasCreditoCabDTDataTable()
            Dim dtInfoCred As New ModuloCatalogos.ClientesDS.ClientesInformacionCreditoDTDataTable

            'Grabamos los datos
            Dim varFolio As String = AfectaBD(folioDevolucion, CInt(CodigoSuc), tipoDevo, folioVenta, codCliente, codigoCaja, codUsuarioCajero, codUsuarioAutorizacion, subTotal, impteDescuento, impteIva, impteRedondeo, impteCopago)

            'ACTUALIZA EL SALDO Y SALDO A FAVOR DEL CLIENTE
            If tipoDevo = "R" AndAlso varFolio <> "" Then
                ' Rounding and copago are left out of the net amount. For example, a subtotal of
                ' 100, a discount of 10 and IVA of 16 give 106.
                Dim importeNeto As Double = subTotal - impteDescuento + impteIva
                Dim saldo As Double
                Dim saldoAFavor As Double
                Dim saldoVentaCredito As Double
                Dim pagosVentaCredito As Double
                ' Loads the client's credit information row by client code, then reads row 0. If
                ' no row comes back, that read throws, and the exception is wrapped at the end of
                ' this method.
                traeDatos("catClientesInformacionCredito", "upCClientesInformacionCredito", dtInfoCred, 1, "codigoCliente", codCliente)
                saldo = dtInfoCred.Item(0).saldo
                saldoAFavor = dtInfoCred.Item(0).saldoAFavor

                ' Loads the credit sale row matching sale folio, branch and client. Its payments
                ' and remaining balance decide which branch below applies. Next, the credit sale
                ' itself is updated through upMVentasCredito with option 3 and importeNeto.
                traeDatos("venVentasCredito", "upCVentasCredito", dtVentaCredCab, 1, "folioVenta", folioVenta, "codigoSucursal", CodigoSuc, "codigoCliente", codCliente)
                pagosVentaCredito = Convert.ToDouble(dtVentaCredCab.Item(0).pagos)
                saldoVentaCredito = dtVentaCredCab.Item(0).saldo

                'AQUI SE DEBE HACER LA AFECTACION DE LA VENTA A CREDITO
                afectarBD("venVentasCredito", "upMVentasCredito", "", 3, "folioVenta", folioVenta, "codigoSucursal", CodigoSuc, _
                          "codigoCliente", codCliente, "importeNeto", importeNeto)

                ' No payments yet. With a balance of 500 and a return of 200, the balance becomes
                ' 300. With a return of 600, the balance in favour grows by 100 and the balance
                ' drops to 0.
                If pagosVentaCredito = 0 Then
                    'no tiene pagos
                    If importeNeto < saldo Then
                        saldo -= importeNeto
                    ElseIf importeNeto >= saldo Then
                        saldoAFavor += importeNeto - saldo
                        saldo = 0
                    End If
                Else
                    'Tiene pagos
                    If importeNeto < saldo Then
                        'la devolucion es menor a la deuda
                        saldo -= importeNeto

                        ' Example with payments and a return below the general balance: a balance
                        ' of 500, a return of 200 and a credit sale balance of 150. The balance
                        ' first drops to 300. Because 200 is at least 150, 50 is added back, so
                        ' the balance ends at 350 and the balance in favour grows by 50.
                        If importeNeto >= saldoVentaCredito Then
                            'la devolucion fue mayor al saldo de la venta a credito
                            saldo += importeNeto - saldoVentaCredito
                            saldoAFavor += importeNeto - saldoVentaCredito
                        End If
                    Else
                        'El importe de la devolucion es mayor al saldo general del cliente
                        saldo -= saldoVentaCredito
                        ' Example where the return is at least the general balance: a balance of
                        ' 500, a return of 600 and a credit sale balance of 150. The balance
                        ' becomes 350 and the balance in favour grows by 450.
                        saldoAFavor += importeNeto - saldoVentaCredito

                    End If
                End If

                ' Both recalculated figures are written back in a single call with option 7, keyed
                ' by client code.
                afectarBD("catClientesInformacionCredito", "upMClientesInformacionCredito", "", 7, _
                          "codigoCliente", codCliente, _
                          "saldo", saldo, _
                          "saldoAFavor", saldoAFavor)
            End If

            Return varFolio

        Catch Ex As Exception
            Throw New Exception("Error al intentar grabar la Devolucion", Ex)

        End Try

    End Function
    ''' <summary>
    ''' Funcion que graba los datos de la devolucion Detalles
    ''' </summary>
    ''' <returns>Devuelve un falso en caso de que algo salio mal</returns>
    Public Function GrabaDevolucionDet(ByVal folioDevolucion As String, ByVal codigoSucursal As Integer, ByVal codProducto As Integer, ByVal renglon As String, ByVal codRelacionado As String, ByVal cantidad As Double, ByVal costoUnitario As Double, ByVal precioUnitario As Double, ByVal prctDescto As Double, ByVal impteDescto As Double, ByVal codTasaIva As Short, ByVal prctTasaIva As Double, ByVal impteTasaIVa As Double) As Boolean
        Try
            ' codTasaIva is widened from Short to Double for the private overload. Any exception
            ' becomes False, whereas GrabaDevolucionCab rethrows.
            Return AfectaBD(folioDevolucion, codigoSucursal, codProducto, renglon, codRelacionado, cantidad, costoUnitario, precioUnitario, prctDescto, impteDescto, codTasaIva, prctTasaIva, impteTasaIVa)
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Funcion que verifica que se hayan hecho consultas, si se hicieron consultas regresa Verdadero
    ''' y si no se hicieron regresa Falso
    ''' </summary>
    ''' <returns>Regresa Verdadedero o False en caso de que se hayan hecho consultas o no</returns>
    Public Function hayDatos(ByVal DevolucionesDS As DevolucionesDS) As Boolean
        ' Both tables of the dataset are read, so the dataset passed in must exist.
        Dim vHayDatos As Boolean = False

        If DevolucionesDS.venDevolucionesCab.Rows.Count > 0 Then
            vHayDatos = True
        Else
            vHayDatos = False
        End If
        ' The result is True when either venDevolucionesCab or venDevolucionesDet has rows.
        If vHayDatos OrElse DevolucionesDS.venDevolucionesDet.Rows.Count > 0 Then
            vHayDatos = True
        Else
            vHayDatos = False
        End If

        Return vHayDatos
    End Function
    Public Function EstadoDevolucion(ByVal codigoSucursal As Integer, ByVal folioVenta As String) As String

        Dim dt As New DataTable
        Try

            With lcnConexion.Command
                'LLAMADA AL StoreProcedure
                With .Parameters
                    .Clear()
                    .Add("@FolioVenta", SqlDbType.VarChar, 20).Value = folioVenta
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@FolioDevol", SqlDbType.VarChar, 10).Value = ""
                    .Add("@CodProducto", SqlDbType.Int).Value = 0
                    .Add("@Tipo", SqlDbType.Int).Value = 5
                End With
                .CommandText = "UpCDevoluciones"
                .CommandType = CommandType.StoredProcedure
            End With
            lcnConexion.ExecSPQuery(dt, True, SchemaType.Source, True)

            If dt.Rows.Count > 0 Then
                Return dt.Rows(0).Item(0).ToString.ToLower
            End If

        Catch ex As Exception
            Return ""
        End Try
        Return ""
    End Function

    Public Function GrabaDevolucionEgreso(ByVal folioDevolucion As String, codigoFormaPago As Integer, codigoSucursal As Integer, codigoCaja As Integer, codigoUsuarioCajero As String, fechaEgreso As Date, fechaHoraEgreso As Date, numeroDocumento As String, numeroAutorizacion As String, importePago As Double, tipoCambio As Double) As Boolean
        ' Hands the table name, procedure name, option 0 and name/value pairs to afectarBD, and
        ' passes its Boolean result through. Exceptions are wrapped and rethrown, not turned into
        ' False.
        Try
            If afectarBD("venDevolucionesEgresos", "upIDevolucionesEgresos", "", 0, _
                          "folioDevolucion", folioDevolucion, "codigoFormaPago", codigoFormaPago, "codigoSucursal", codigoSucursal, "codigoCaja", codigoCaja, _
                          "codigoUsuarioCajero", codigoUsuarioCajero, "fechaEgreso", fechaEgreso, "fechaHoraEgreso", fechaHoraEgreso, "numeroDocumento", numeroDocumento, _
                          "numeroAutorizacion", numeroAutorizacion, "importePago", importePago, "tipoCambio", tipoCambio) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar un egreso de devolución", ex)
        End Try
    End Function

    Public Function fillDataDevolucionesEgresos(ByVal folioDevolucion As String, ByVal dtEgresos As DevolucionesDS.DevolucionesEgresosDTDataTable) As Boolean
        ' Loads the payouts for one return folio with option 1 and reports whether any row came
        ' back. Because dtEgresos is passed ByVal, a table created on the next line stays local,
        ' and the caller sees only the Boolean.
        Try
            If dtEgresos Is Nothing Then dtEgresos = New DevolucionesDS.DevolucionesEgresosDTDataTable

            traeDatos("venDevolucionesEgresos", "upCDevolucionesEgresos", dtEgresos, 1, "folioDevolucion", folioDevolucion)

            Return dtEgresos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los egreso de devolución", ex)
        End Try
    End Function

    Public Function fillDataDevolucionesEgresosDeVenta(ByVal folioVenta As String, ByRef dtEgresos As DevolucionesDS.DevolucionesEgresosDTDataTable) As Boolean
        Try
            ' The ByRef table is always replaced by a new empty one, so any rows the caller held
            ' are dropped. Option 2 is used, and the sale folio is passed under the
            ' folioDevolucion key.
            dtEgresos = New DevolucionesDS.DevolucionesEgresosDTDataTable

            traeDatos("venDevolucionesEgresos", "upCDevolucionesEgresos", dtEgresos, 2, "folioDevolucion", folioVenta)

            Return dtEgresos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los egreso de devolución", ex)
        End Try
    End Function

    Public Sub FillData(ByVal folioDevolucion As String, ByVal codigoSucursal As Integer, ByVal serviciosElectronicos As Boolean, ByRef DSDevoluciones As DevolucionesDS)
        ' Loads one return into the caller's dataset: the header by return folio through option 3,
        ' then the lines through option 6 into DevolucionDT. The dataset must already exist,
        ' because its tables are passed directly.
        Try

            ConsultaBD(TipoConsulta.CAB_por_folio_Devolucion, "", folioDevolucion, codigoSucursal, 0, DSDevoluciones.venDevolucionesCab)
            ConsultaBD(6, folioDevolucion, codigoSucursal, DSDevoluciones.DevolucionDT)

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Sub

    Public Sub TicketDevolucion(ByVal folioDevolucion As String, ByVal codigoCaja As Integer, ByVal reimpresion As Boolean, ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral, ByVal abrirCajon As Boolean)
        ' Builds and prints a return ticket. With a folio, the return is loaded from the database.
        ' With an empty folio, one sample header and one sample line are used instead. The cashier
        ' name is looked up from the header, then the header, detail and totals sections are
        ' written in that order, a barcode is added and the ticket is printed.
        Try
            Dim clsTicket As New ModuloCatalogos.Ticket(clsConfiguracionGeneral)

            Dim usuarioCajero As String = ""
            Dim clsSucursales As New ModuloCatalogos.Sucursales(lcnConexion)

            Dim noProductos As Integer = 0

            Dim DSDevoluciones As New DevolucionesDS

            Dim importeTotal As Double = 0

            ' Sample folios used only when no return folio is given. The sale folio is "V" plus
            ' the last two digits of the current year plus "0000001".
            Dim folioDevol As String = "D000000001"
            Dim folioCliente As String = "V" & Today.Year.ToString.Substring(2) & "0000001"

            If folioDevolucion <> "" Then
                ConsultaBD(TipoConsulta.CAB_por_folio_Devolucion, "", folioDevolucion, clsConfiguracionGeneral.prCodigoSucursal, 0, DSDevoluciones.venDevolucionesCab)
                ConsultaBD(6, folioDevolucion, clsConfiguracionGeneral.prCodigoSucursal, DSDevoluciones.DevolucionDT)
            Else
                ' Fills the dataset with a fixed header and one test product, so the ticket layout
                ' can print with no stored return.
                DSDevoluciones.venDevolucionesCab.AddvenDevolucionesCabRow(folioDevol, 1, Now, "C", folioCliente, 1, 1, clsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, clsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, 100, 20, 0, 0, 0)
                DSDevoluciones.DevolucionDT.AddDevolucionDTRow(1, "PRODUCTO DE PRUEBA", "", 1, 100, 20, 80, "0000000000001")
            End If

            Dim clsUsuarioLogueado As New Torvavan.TI.CalleRo.UsuarioLogueado(lcnConexion, "torvavan")
            ' The cashier name stays "" unless LoguearByID returns the exact string "True". Row 0
            ' of the header must exist, so a real folio has to match a stored header.
            If clsUsuarioLogueado.LoguearByID(DSDevoluciones.venDevolucionesCab(0).codigoUsuarioCajero, 1) = "True" Then usuarioCajero = clsUsuarioLogueado.NombUsuario


            EncabezadoTicketDevolucion(clsTicket, folioDevolucion, usuarioCajero, reimpresion, DSDevoluciones.venDevolucionesCab)
            ' The detail section adds to importeTotal by reference, so it must run before the
            ' totals section reads that value.
            DetalleTicketDevolucion(clsTicket, folioDevolucion, importeTotal, DSDevoluciones.DevolucionDT)
            TotalesTicketDevolucion(clsTicket, importeTotal)

            ' The barcode carries the real folio, or the sample folio when printing the test
            ' ticket.
            If folioDevolucion <> "" Then
                clsTicket.AnadirCodigoBarras(folioDevolucion)
            Else
                clsTicket.AnadirCodigoBarras(folioDevol)
            End If

            clsTicket.ImprimirTicket()

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el ticket de devolución.", ex)
        End Try

    End Sub

    Public Sub EncabezadoTicketDevolucion(ByVal clsTicket As ModuloCatalogos.Ticket, ByVal folioDevolucion As String, ByVal nombreUsuario As String, ByVal reimpresion As Boolean, ByVal DTDevolucionesCab As DevolucionesDS.venDevolucionesCabDataTable)
        ' Writes the ticket header lines: title, date and time, client, cashier and sale folio.
        ' The client name comes from a lookup on the header row's client code.
        Try
            Dim clsClientes As New ModuloCatalogos.Clientes(lcnConexion)

            Dim nombreCliente As String = ""
            Dim folioVenta As String = ""
            Dim fechaReal As DateTime
            Dim fecha As String = ""

            ' With no header row, the client name and sale folio stay empty, and fechaReal keeps
            ' the default DateTime value, which is still printed.
            If DTDevolucionesCab.Rows.Count > 0 Then
                With DTDevolucionesCab(0)
                    folioVenta = .folioVenta.Trim
                    fechaReal = .fechaDevolucion

                    If clsClientes.FillData(.codigoCliente, clsTicket.prConfiguracionGeneral.prCodigoSucursal) Then
                        nombreCliente = clsClientes.prUnRegistro(ModuloCatalogos.Clientes.campo.nombre).ToString.Trim.ToUpper
                    End If

                End With
            End If

            ' The second argument is True only for the sample ticket, that is, when no folio was
            ' given.
            clsTicket.EncabezadoTicketGeneral(reimpresion, folioDevolucion = "")

            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(clsTicket.centrarTexto("***  DEVOLUCION DE VENTA  ***"))
            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(" ")

            ' Uppercased day, abbreviated month and four-digit year, followed by the current
            ' culture's short time pattern.
            fecha = fechaReal.Date.ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", fechaReal).ToUpper
            clsTicket.AnadirLineaCabeza(clsTicket.alinearTextoDerecha(fecha))
            ' Names are cut to the ticket width minus the length of the label. "CLIENTE: " is 9
            ' characters, so a 40-column ticket keeps 31 characters of the name. The cashier line
            ' subtracts 8 for "CAJERO: ".
            clsTicket.AnadirLineaCabeza("CLIENTE: " & ModuloCatalogos.Ticket.cambiarCaracteres(Left(nombreCliente.Trim, clsTicket.prColumnasTicket - 9)))
            clsTicket.AnadirLineaCabeza("CAJERO: " & ModuloCatalogos.Ticket.cambiarCaracteres(Left(nombreUsuario.Trim, clsTicket.prColumnasTicket - 8)))
            clsTicket.AnadirLineaCabeza("FOLIO VENTA: " & folioVenta.Trim)

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el encabezado del ticket de devolución.", ex)
        End Try

    End Sub
    Public Sub DetalleTicketDevolucion(ByVal clsTicket As ModuloCatalogos.Ticket, ByVal folioDevolucion As String, ByRef importeTotal As Double, ByVal DTDevolucionesDet As DevolucionesDS.DevolucionDTDataTable)

        Try
            Dim str As String = ""
            Dim strArray As System.Array = Nothing
            Dim digits As Short
            Dim Dr As DevolucionesDS.DevolucionDTRow
            Dim linea As String = ""
            Dim lngLinea As Integer

            lngLinea = clsTicket.prColumnasTicket
            ' Line width is capped at 47 columns, and narrower tickets use their own width.
            If lngLinea > 47 Then lngLinea = 47   'Normal

            clsTicket.AnadirLineaSubcabeza(" ")

            ' The heading text is 25 characters and is padded to the full width. On a 40-column
            ' ticket that adds 15 spaces.
            clsTicket.AnadirLineaSubcabeza("CODIGO        DESCRIPCION" & Space(lngLinea - 25))

            clsTicket.AnadirLineaSubcabeza("  CANT" & Space(lngLinea - 15) & "  IMPORTE")

            clsTicket.AnadirLineaSubcabeza(StrDup(lngLinea, "-"c))

            For Each Dr In DTDevolucionesDet
                With Dr
                    ' The code is padded or cut to 13 characters plus one space, which uses 14
                    ' columns. The description fills the remaining width minus 14.
                    linea = (.CodRelacionado & Space(13)).Substring(0, 13) & " "
                    linea = linea & Left(.Descripcion.Trim & Space(lngLinea - 14), lngLinea - 14)
                    linea = ModuloCatalogos.Ticket.cambiarCaracteres(linea)
                    clsTicket.AnadirElemento(linea)

                    ' Decimal places are counted from the text form of the quantity. For 1.5 there
                    ' is one digit, so the format is "#,##0.0" and the value is left-aligned in 6
                    ' columns. A whole number such as 2 is right-aligned in 6 columns.
                    str = CType(Convert.ToDouble(.Cantidad), String)
                    strArray = str.Split("."c)
                    If strArray.Length > 1 Then
                        'Obtenemos cuantos digitos hay despues del punto
                        digits = CType(strArray(1).ToString.Length, Short)
                        linea = Left((.Cantidad.ToString("#,##0." & StrDup(digits, "0"))) & Space(6), 6) & " "
                    Else
                        linea = Right(Space(6) & .Cantidad.ToString("#,##0"), 6) & " "
                    End If

                    ' The net amount is Importe minus Descuento times Cantidad, for example 100
                    ' minus 20 times 1 gives 80. It is right-aligned in the last 10 columns. At
                    ' width 47 with the 7-character quantity prefix, 30 spaces fill the gap.
                    linea = linea & Space(lngLinea - linea.Length - 10) & Right(Space(10) & (.Importe - (.Descuento * Convert.ToDouble(.Cantidad))).ToString("###,##0.00"), 10)
                    clsTicket.AnadirElemento(linea)

                    ' The same net amount is summed, so the printed total matches the sum of the
                    ' printed lines.
                    importeTotal = importeTotal + (.Importe - (.Descuento * Convert.ToDouble(.Cantidad)))
                End With
            Next

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el detalle del ticket de devolución.", ex)
        End Try

    End Sub

    Public Sub TotalesTicketDevolucion(ByVal clsTicket As ModuloCatalogos.Ticket, ByVal importeTotal As Double)
        ' Writes the total line, then the ConLetra text of the same total in parentheses, with
        ' blank lines around them.
        Try
            Dim linea As String = ""

            Dim lngLinea As Integer

            lngLinea = clsTicket.prColumnasTicket
            If lngLinea > 47 Then lngLinea = 47

            ' The label is 20 characters and the amount takes 10, so padding the line with width
            ' minus 30 spaces right-aligns it. At width 47 that is 17 spaces.
            linea = Space(lngLinea - 30) & "Importe Devolucion: " & Right(Space(10) & (importeTotal).ToString("###,###,##0.00"), 10)
            clsTicket.AnadirTotal(" ")
            clsTicket.AnadirTotal(linea)
            clsTicket.AnadirTotal(" ")
            clsTicket.AnadirTotal(" ")
            clsTicket.AnadirTotal("Son: (" & clsTicket.ConLetra(importeTotal) & ")")
            clsTicket.AnadirTotal(" ")

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir los totales del ticket de devolución.", ex)
        End Try
    End Sub

End Class
