' Handles sales quotes: it lists them, saves new quote headers and their detail lines, changes a
' quote header's status and sale data, and prints a quote ticket. Every database call goes through
' the inherited lcnConexion, whose one Command is cleared and set to a stored procedure before
' each call, so each setup must be followed by its own execution before the next setup starts.
' Guardar and Modificar can open and close a transaction themselves, or join one the caller owns.
' Printing goes through TicketCotizacion, which loads the header and detail tables into one
' CotizacionesDS and then writes the header, detail and totals sections in that order. The detail
' pass adds up the discount that the totals section prints.
Imports ProyectoBase
Imports Torvavan.ConexionSQL
Imports Torvavan.TI.CalleRo
Imports ModuloInventarios
Imports ModuloCatalogos
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' Needs an open Conexion. All queries and commands use lcnConexion, which comes from ClaseBase and
''' is filled by the base constructor.
''' </summary>
Public Class Cotizaciones
    Inherits ClaseBase 'Hereda de ClaseBase
#Region "Variables Globales"
    Private ldtPrecioProducto As VentasDS.precioProductosDTDataTable
    Private lDTvenCotizacionesDet As CotizacionesDS.venCotizacionesDetDataTable
    Private lDTContenidoDatosVentas As VentasDS.ContenidoDatosVentasDTDataTable
    Private lUsuarioTemporal As UsuarioLogueado
    ''' <summary>
    ''' Holds the folio most recently passed to the FillData overload that loads a single quote.
    ''' </summary>
    Private lFolioCotizacion As String
    Private fechaHoraIngreso As String

    ''' <summary>
    ''' With implicit numbering after the first member, delDia is 1, ultimaSemana 2, delMes 3 and
    ''' ultimos3meses 4.
    ''' </summary>
    Public Enum rangoFechas
        delDia = 1
        ultimaSemana
        delMes
        ultimos3meses
    End Enum

    Public Enum TipoServicioElectronico

        TAE = 1
        PagoEmpresas = 2

    End Enum

    ''' <summary>
    ''' TotalesTicketCotizacion compares tipoVenta with the contado and credito codes and tipoPrecio
    ''' with the publico and neto codes. EncabezadoTicketCotizacion checks the same "C" and "R"
    ''' letters as literals.
    ''' </summary>
    Const lcCotizacionContado As String = "C"
    Const lcCotizacionCredito As String = "R"
    Const lcPrecioPublico As String = "P"
    Const lcPrecioNeto As String = "N"
    Public vg_DllServicios
    Public vg_DllPropiedades


    ''' <summary>
    ''' TicketCotizacion sets this from the configuration before it builds the totals, and
    ''' TotalesTicketCotizacion reads it to decide whether to print the IVA line.
    ''' </summary>
    Dim imprimirIVA As Boolean
#End Region

    ''' <summary>
    ''' Passes the connection to ClaseBase first, so lcnConexion exists before any table or user
    ''' object is built. Any failure here is wrapped in one instantiation error.
    ''' </summary>
    Sub New(ByVal cn As Conexion)
        MyBase.New(cn)
        Try
            ldtPrecioProducto = New VentasDS.precioProductosDTDataTable
            lDTvenCotizacionesDet = New CotizacionesDS.venCotizacionesDetDataTable
            lDTContenidoDatosVentas = New VentasDS.ContenidoDatosVentasDTDataTable
            lUsuarioTemporal = New UsuarioLogueado(cn, "torvavan")
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto ventas.", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Public entry for the quote listing. The arguments go unchanged to
    ''' ConfiguraListadoCotizaciones, and opcion is only passed on to the stored procedure.
    ''' </summary>
    Public Function FillData(ByVal fechaInicial As Date, ByVal fechafinal As Date, ByVal codigoCliente As Integer,
                               ByVal codigoSucursal As Integer, ByVal folioCotizacion As String,
                               ByVal opcion As Integer) As CotizacionesDS
        Try
            Return ConfiguraListadoCotizaciones(fechaInicial, fechafinal, codigoCliente, codigoSucursal, folioCotizacion, opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs dbo.upCCotizaciones once and expects two result sets. The first fills
    ''' ListadoCotizacionesCab and the second fills ListadoCotizacionesDet in a new CotizacionesDS.
    ''' </summary>
    Private Function ConfiguraListadoCotizaciones(ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal codigoCliente As Integer,
                                                  ByVal codigoSucural As Integer, ByVal folioCotizacion As String, ByVal opcion As Integer) As CotizacionesDS
        Try
            Dim objConsulta As New CotizacionesDS

            With lcnConexion

                With .Command
                    .CommandType = CommandType.StoredProcedure
                    ' The command object is shared by every method here, so the previous call's
                    ' parameters must be removed before new ones are added.
                    .Parameters.Clear()

                    .CommandText = "dbo.upCCotizaciones"

                    With .Parameters

                        .Add("@fechaInicial", SqlDbType.DateTime).Value = fechaInicial
                        .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                        .Add("@codigoCliente", SqlDbType.Int).Value = codigoCliente
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucural
                        .Add("@folioCotizacion", SqlDbType.VarChar, 10).Value = folioCotizacion
                        .Add("@opcion", SqlDbType.Int).Value = opcion

                    End With
                End With

                ' The data adapter runs the same shared command object that was just configured.
                .DataAdapter.SelectCommand = .Command

                'Asigna un nombre a la tabla
                .DataAdapter.TableMappings.Clear()
                ' ADO.NET names the first unnamed result set "Table" and the second "Table1".
                ' These mappings send them to the header and detail listing tables, so the order
                ' of result sets from the procedure matters.
                .DataAdapter.TableMappings.Add(New System.Data.Common.DataTableMapping("Table", _
                                                                objConsulta.ListadoCotizacionesCab.TableName))

                .DataAdapter.TableMappings.Add(New System.Data.Common.DataTableMapping("Table1", _
                                                                objConsulta.ListadoCotizacionesDet.TableName))

                .ExecSPQuery(objConsulta, False, True)

                ' After the fill, the eighth column of the header listing (index 7) is made
                ' writable so callers can edit it in the grid. This depends on that column's
                ' position in the typed table.
                objConsulta.ListadoCotizacionesCab.Columns(7).ReadOnly = False

            End With

            Return objConsulta

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el stored de consulta de VentasDet.", ex)
        End Try
    End Function

#Region "Guardar / Modificar Ventas"


    ''' <summary>
    ''' Inserts every header row and then every detail row. When usaTransaccionInterna is True, all
    ''' inserts commit or roll back together. When it is False, the caller must manage the
    ''' transaction. A True return only means no exception happened, because failures are raised
    ''' instead of returned.
    ''' </summary>
    Public Function Guardar(ByVal usaTransaccionInterna As Boolean,
                                   ByVal dtCotizacionesCab As CotizacionesDS.venCotizaconesCabDataTable,
                                   ByVal dtCotizacionesDet As CotizacionesDS.venCotizacionesDetDataTable) As Boolean

        Try
            Dim resultado As Boolean = True
            ' The transaction starts before the first insert so that a failing detail row also
            ' undoes the headers already written.
            If usaTransaccionInterna Then lcnConexion.BeginTran()
            AfectarBD(uTipoActualizacion.AltaRegistro, _
                                     dtCotizacionesCab, _
                                     dtCotizacionesDet)
            resultado = True
            If usaTransaccionInterna Then lcnConexion.CommitTran()
            Return resultado
        Catch ex As Exception
            ' Rolls back only a transaction this method began, so a transaction owned by the
            ' caller is left for the caller to end. The error is then wrapped and raised again.
            If usaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar la Configuracion", ex)
        End Try
    End Function

    ''' <summary>
    ''' Writes the rows in a fixed order: every header in the header table first, then every line in
    ''' the detail table. Each row becomes its own stored procedure call, and an exception stops the
    ''' loop at that row.
    ''' </summary>
    Private Sub AfectarBD(ByVal accion As uTipoActualizacion,
                                  ByVal dtCotizacionasCab As CotizacionesDS.venCotizaconesCabDataTable,
                                  ByVal dtCotizacionesDet As CotizacionesDS.venCotizacionesDetDataTable)

        Dim drCotizacionesCab As CotizacionesDS.venCotizaconesCabRow
        Dim drCotizacionesDet As CotizacionesDS.venCotizacionesDetRow

        Try

            For Each drCotizacionesCab In dtCotizacionasCab

                With drCotizacionesCab

                    ' The typed row's money fields are changed to Double before they reach the
                    ' Money parameters, and the payment date is passed as a string made by CStr.
                    GuardaCab(.folioCotizacion, .codigoSucursal, .fechaCotizacion, .fechaVigencia, .tipoVenta, .codigoCliente,
                                       .codigoEmpleado, .codigoBeneficiario, .codigoUsuarioVendedor,
                                       .codigousUarioCajero, .codigoCaja, Convert.ToDouble(.subTotal),
                                       Convert.ToDouble(.importeDescuento), Convert.ToDouble(.importeIVA),
                                       Convert.ToDouble(.importeCopago), Convert.ToDouble(.importeRedondeo), .tipoPrecio, .estatus,
                                       .folioVenta, .codigoUsuarioCobro, CStr(.fechaCobro))

                End With

            Next

            ' Runs one insert per detail row, in the order the table holds them. The renglon value
            ' in each row is sent as is and is not recalculated here.
            For Each drCotizacionesDet In dtCotizacionesDet

                With drCotizacionesDet


                    GuardaDet(.folioCotizacion, .codigoSucursal, .codigoProducto, .renglon, .codigoRelacionado, .cantidad,
                              Convert.ToDouble(.preciounitario), Convert.ToDouble(.porcentajeDescuento), Convert.ToDouble(.importeDescuento),
                               Convert.ToDouble(.importeCopago), .codigoTasaIVA, Convert.ToDouble(.porcentajeTasaIVA),
                               Convert.ToDouble(.importeTasaIVA), Convert.ToDouble(.costoUnitario))

                End With

            Next

        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en las cotizaciones", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up and runs dbo.upICotizacionesCab for one header. Char parameters have fixed lengths:
    ''' 1 for the type, price and status codes, and 5 for the user codes.
    ''' </summary>
    Private Sub GuardaCab(ByVal folioCotizacion As String, ByVal codigoSucursal As Integer, ByVal fechaCotizacion As Date,
                           ByVal fechaVigencia As Date, ByVal tipoVenta As String, ByVal codigoCliente As Integer,
                           ByVal codigoEmpleado As Integer, ByVal codigoBeneficiario As Integer, ByVal codigoUsuarioVendedor As String,
                           ByVal codigoUsuarioCajero As String, ByVal codigoCaja As Int16, ByVal subTotal As Double,
                           ByVal importeDescuento As Double, ByVal importeIVA As Double, ByVal importeCopago As Double,
                           ByVal importeRedondeo As Double, ByVal tipoPrecio As String, ByVal estatus As String,
                           ByVal folioVenta As String, ByVal codigoUsuarioCobro As String, ByVal fechaCobro As String)

        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .CommandText = "dbo.upICotizacionesCab"

                    With .Parameters
                        .Add("@folioCotizacion", SqlDbType.VarChar, 10).Value = folioCotizacion
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@fechaCotizacion", SqlDbType.DateTime).Value = fechaCotizacion
                        .Add("@fechaVigencia", SqlDbType.DateTime).Value = fechaVigencia
                        .Add("@tipoVenta", SqlDbType.Char, 1).Value = tipoVenta
                        .Add("@codigoCliente", SqlDbType.Int).Value = codigoCliente
                        .Add("@codigoEmpleado", SqlDbType.Int).Value = codigoEmpleado
                        .Add("@codigoBeneficiario", SqlDbType.Int).Value = codigoBeneficiario
                        .Add("@codigoUsuarioVendedor", SqlDbType.Char, 5).Value = codigoUsuarioVendedor
                        .Add("@codigoUsuarioCajero", SqlDbType.Char, 5).Value = codigoUsuarioCajero
                        .Add("@codigoCaja", SqlDbType.SmallInt).Value = codigoCaja
                        .Add("@subTotal", SqlDbType.Money).Value = subTotal
                        .Add("@importeDescuento", SqlDbType.Money).Value = importeDescuento
                        .Add("@importeIVA", SqlDbType.Money).Value = importeIVA
                        .Add("@importeCopago", SqlDbType.Money).Value = importeCopago
                        .Add("@importeRedondeo", SqlDbType.Money).Value = importeRedondeo
                        .Add("@tipoPrecio", SqlDbType.Char, 1).Value = tipoPrecio
                        .Add("@estatus", SqlDbType.Char, 1).Value = estatus
                        .Add("@folioVenta", SqlDbType.VarChar, 10).Value = folioVenta
                        .Add("@codigoUsuarioCobro", SqlDbType.Char, 5).Value = codigoUsuarioCobro
                        .Add("@fechaCobro", SqlDbType.DateTime).Value = fechaCobro
                    End With
                End With
                ' Runs the command configured just above. A failure from the procedure surfaces as
                ' the wrapped configuration error below.
                lcnConexion.ExecSPNonQuery()

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up and runs dbo.upICotizacionesDet for one quote line, keyed by folio, branch and
    ''' renglon.
    ''' </summary>
    Private Sub GuardaDet(ByVal folioCotizacion As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As Integer,
                          ByVal codigoRelacionado As String, ByVal cantidad As Double, ByVal precioUnitario As Double,
                          ByVal porcentajeDescuento As Double, ByVal importeDescuento As Double, ByVal importeCopago As Double,
                          ByVal codigoTasaIVA As Integer, ByVal porcentajeTasaIVA As Double, ByVal importeTasaIVA As Double, ByVal costoUnitario As Double)
        Try
            With lcnConexion

                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .CommandText = "dbo.upICotizacionesDet"

                    With .Parameters
                        .Add("@folioCotizacion", SqlDbType.VarChar, 10).Value = folioCotizacion
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                        .Add("@renglon", SqlDbType.Int).Value = renglon
                        .Add("@codigoRelacionado", SqlDbType.VarChar, 13).Value = codigoRelacionado
                        ' Quantity and copay go as SQL Server SmallMoney, which only holds values
                        ' between about -214,748 and 214,748 with four decimals. Larger values
                        ' fail when the command runs.
                        .Add("@cantidad", SqlDbType.SmallMoney).Value = cantidad
                        .Add("@precioUnitario", SqlDbType.Money).Value = precioUnitario
                        .Add("@porcentajeDescuento", SqlDbType.Money).Value = porcentajeDescuento
                        .Add("@importeDescuento", SqlDbType.Money).Value = importeDescuento
                        .Add("@importeCopago", SqlDbType.SmallMoney).Value = importeCopago
                        .Add("@codigoTasaIVA", SqlDbType.SmallInt).Value = codigoTasaIVA
                        .Add("@porcentajeTasaIVA", SqlDbType.Money).Value = porcentajeTasaIVA
                        .Add("@importeTasaIVA", SqlDbType.Money).Value = importeTasaIVA
                        .Add("@costoUnitario", SqlDbType.Money).Value = costoUnitario
                    End With
                End With

                lcnConexion.ExecSPNonQuery()

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Changes an existing quote header through ModificarCab, with the same optional internal
    ''' transaction rule as Guardar. codigoSucursal arrives as text and is converted to Integer when
    ''' passed on, so text that is not numeric raises an error, which rolls back and is wrapped.
    ''' </summary>
    Public Function Modificar(ByVal usaTransaccionInterna As Boolean, ByVal folioCotizacion As String,
                              ByVal codigoSucursal As String, ByVal estatus As String,
                              ByVal folioVenta As String, ByVal codigoUsuarioCobro As String,
                              ByVal fechaCobro As Date, ByVal opcion As Integer) As Boolean
        Try
            Dim resultado As Boolean = True
            If usaTransaccionInterna Then lcnConexion.BeginTran()

            ModificarCab(folioCotizacion, codigoSucursal, estatus, folioVenta, codigoUsuarioCobro, fechaCobro, opcion)
            resultado = True
            If usaTransaccionInterna Then lcnConexion.CommitTran()
            Return resultado
        Catch ex As Exception
            If usaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar la Configuracion", ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs dbo.upMCotizacionesCab. Which fields the procedure changes depends on opcion, which is
    ''' passed through unchanged.
    ''' </summary>
    Private Sub ModificarCab(ByVal folioCotizacion As String, ByVal codigoSucursal As Integer, ByVal estatus As String,
                             ByVal folioVenta As String, ByVal codigoUsuarioCobro As String,
                             ByVal fechaCobro As Date, ByVal opcion As Integer)

        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()
                    .CommandText = "dbo.upMCotizacionesCab"

                    With .Parameters
                        .Add("@folioCotizacion", SqlDbType.VarChar, 10).Value = folioCotizacion
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@estatus", SqlDbType.Char, 1).Value = estatus
                        .Add("@folioVenta", SqlDbType.Char, 10).Value = folioVenta
                        .Add("@codigoUsuarioCobro", SqlDbType.Char, 5).Value = codigoUsuarioCobro
                        .Add("@fechaCobro", SqlDbType.DateTime).Value = fechaCobro
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With
                lcnConexion.ExecSPNonQuery()

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para afectar la base de datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the quote, builds the ticket's header, detail, totals, barcode and optional footer,
    ''' and sends it to the printer. It returns 0 on success, and any failure is wrapped and raised.
    ''' </summary>
    Public Function TicketCotizacion(ByVal folioCotizacion As String, ByVal codigoCaja As Integer, ByVal reimpresion As Boolean, ByVal clsConfiguracionGeneral As ConfiguracionGeneral, Optional ByVal abrirCajon As Boolean = False, Optional ByVal serviciosElectronicos As Boolean = False, Optional ByVal sNIP As String = "", Optional ByVal sMsgObligatorio As String = "", Optional ByVal sMsgPromocion As String = "", Optional ByVal nSaldo As Double = 0) As Byte

        Try
            Dim clsTicket As New Ticket(clsConfiguracionGeneral)
            Dim cantidadPiezas As Double = 0
            Dim DSCotizacionesTicket As New CotizacionesDS
            Dim nombreUsuario As String = ""
            Dim drCotizacionesCab As CotizacionesDS.venCotizaconesCabRow
            Dim totalDescuento As Double = 0

            ' Saved in a field because TotalesTicketCotizacion reads it and does not receive the
            ' configuration.
            imprimirIVA = clsConfiguracionGeneral.prImprimirIVA

            ' Loads header and detail into DSCotizacionesTicket for the configured branch. When
            ' serviciosElectronicos is True, nothing is loaded and both tables stay empty.
            FillData(folioCotizacion, clsConfiguracionGeneral.prCodigoSucursal, serviciosElectronicos, DSCotizacionesTicket)


            If (DSCotizacionesTicket.venCotizaconesCab.Rows.Count > 0) Then
                drCotizacionesCab = DSCotizacionesTicket.venCotizaconesCab.Rows(0)
            End If

            Dim usuarioCajero As New UsuarioLogueado(lcnConexion, "torvavan")

            ' Needs at least one header row: reading row 0 of an empty table raises an error,
            ' which ends the print. The cashier's name is used only when the login by ID returns
            ' the text "True". Otherwise the name stays empty.
            If (usuarioCajero.LoguearByID(DSCotizacionesTicket.venCotizaconesCab(0).codigousUarioCajero, UsuarioLogueado.constTipoLoguearID.UsuarioSinPass) = "True") Then
                nombreUsuario = usuarioCajero.NombUsuario
            End If


            ' The header goes first, then the detail, then the totals. The detail section adds to
            ' totalDescuento by reference, so it must run before the totals, which print that
            ' discount as the saving.
            EncabezadoTicketCotizacion(clsTicket, folioCotizacion, codigoCaja, reimpresion, nombreUsuario, DSCotizacionesTicket)

            DetalleTicketCotizacion(clsTicket, folioCotizacion, totalDescuento, cantidadPiezas, DSCotizacionesTicket)

            TotalesTicketCotizacion(clsTicket, folioCotizacion, cantidadPiezas, totalDescuento, DSCotizacionesTicket)

            ' The folio is printed as a barcode under the totals.
            clsTicket.AnadirCodigoBarras(folioCotizacion)

            ' The configured footer text is added in upper case, and only when it is not empty.
            If clsConfiguracionGeneral.prInfoTicket.ToString.Length > 0 Then
                clsTicket.AnadeLineaAlPie(clsConfiguracionGeneral.prInfoTicket.ToUpper)
            End If

            clsTicket.ImprimirTicket()
            TicketCotizacion = 0

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el ticket de venta.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loading overload used for printing. It records the folio in lFolioCotizacion and fills the
    ''' caller's dataset in place.
    ''' </summary>
    Public Sub FillData(ByVal folioCotizacion As String, ByVal codigoSucursal As Integer, ByVal serviciosElectronicos As Boolean, ByRef DSCotizaciones As CotizacionesDS)
        Try
            lFolioCotizacion = folioCotizacion

            TraeDatosCotizaciones(folioCotizacion, codigoSucursal, serviciosElectronicos, DSCotizaciones)

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the ticket header: the general heading, the quote title, the date and time, a client
    ''' line with the sale type, and a cashier line. All lines are sized to the ticket's column
    ''' count.
    ''' </summary>
    Private Sub EncabezadoTicketCotizacion(ByVal clsTicket As Ticket, ByVal folioCotizacion As String, ByVal codigoCaja As Integer, ByVal reimpresion As Boolean, ByVal nombreUsuario As String, ByVal DSCotizaciones As CotizacionesDS)
        Try

            Dim ClsSucursal As New Sucursales(lcnConexion)
            Dim clsCliente As New Clientes(lcnConexion)
            Dim lCodigoCliente As Integer = 0
            Dim drCotizacionesCab As CotizacionesDS.venCotizaconesCabRow
            Dim nombreUsuarioCajero As String = ""
            Dim nombreUsuarioVendedor As String = ""
            Dim tipoViaCliente As String = ""
            Dim nombreCliente As String = ""
            Dim datos As String = ""
            Dim tipoVenta As String = ""
            Dim tipoPrecio As String = ""
            Dim fechaCotizacion As Date = New Date(1900, 1, 1)
            Dim cadenaInicializar As String = ""

            ' With no header row, the defaults remain: client 0, date 1 January 1900, and empty
            ' sale and price types.
            If DSCotizaciones.venCotizaconesCab.Rows.Count > 0 Then
                drCotizacionesCab = DSCotizaciones.venCotizaconesCab.Rows(0)
                lCodigoCliente = drCotizacionesCab.codigoCliente
                tipoPrecio = drCotizacionesCab.tipoPrecio.Trim
                ' The cashier and the seller both get the one name passed in, which
                ' TicketCotizacion looked up from the cashier's code.
                nombreUsuarioCajero = nombreUsuario
                nombreUsuarioVendedor = nombreUsuario
                fechaCotizacion = drCotizacionesCab.fechaCotizacion
                ' "C" prints as CONTADO and "R" as CREDITO. Any other code leaves the type blank
                ' on the client line.
                tipoVenta = IIf(drCotizacionesCab.tipoVenta = "C", _
                                "CONTADO", IIf(drCotizacionesCab.tipoVenta = "R", _
                                "CREDITO", ""))

            End If

            ClsSucursal.FillData(clsTicket.prConfiguracionGeneral.prCodigoSucursal)

            ' Client data is looked up by client code and branch. If nothing is found, the client
            ' name stays empty.
            clsCliente.FillData(lCodigoCliente, clsTicket.prConfiguracionGeneral.prCodigoSucursal)

            Dim cantCaracteres As Integer = 0

            If clsCliente.hayDatos Then
                nombreCliente = clsCliente.prUnRegistro(Clientes.campo.nombreCliente).ToString.Trim.ToUpper
            End If

            ' Leaves 17 columns for the label and sale type. For example, a 40-column ticket
            ' allows client names of up to 23 characters, and longer names are cut.
            cantCaracteres = clsTicket.prColumnasTicket - 17

            If nombreCliente.Length > cantCaracteres Then
                nombreCliente = nombreCliente.Substring(0, cantCaracteres)
            End If

            Dim sCadenaEncabezado As New System.Text.StringBuilder
            Dim Ln_i As Integer = 0

            sCadenaEncabezado.Append(Space(clsTicket.prColumnasTicket))
            ' The general heading is added before the quote-specific lines so it prints at the
            ' top.
            clsTicket.EncabezadoTicketGeneral(reimpresion, False)

            clsTicket.AnadirLineaCabeza(Space(clsTicket.prColumnasTicket))

            clsTicket.AnadirLineaCabeza(clsTicket.centrarTexto(" COTIZACION DE VENTAS "))

            clsTicket.AnadirLineaCabeza(Space(clsTicket.prColumnasTicket))
            clsTicket.AnadirLineaCabeza(Space(clsTicket.prColumnasTicket))

            Dim cadenaParaImprimir As String

            ' The month abbreviation and the short time format follow the current culture, and
            ' both are changed to upper case.
            cadenaParaImprimir = fechaCotizacion.Date.ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", fechaCotizacion).ToUpper

            clsTicket.AnadirLineaCabeza(clsTicket.alinearTextoDerecha(cadenaParaImprimir))

            ' The padding subtracts a width that depends on the ticket width: 30 for 56-60
            ' columns, 25 for 51-55, 22 for 48-50, and 16 otherwise. Math.Max keeps the space
            ' count from going negative. Example: 40 columns, client ANA, CONTADO gives 9 + 3 + 21
            ' spaces + 7 = 40 characters.
            If clsTicket.prColumnasTicket > 55 And clsTicket.prColumnasTicket < 61 Then
                cadenaParaImprimir = "CLIENTE: " & nombreCliente.ToUpper & Space(Math.Max(0, clsTicket.prColumnasTicket - 30 - nombreCliente.Length)) & tipoVenta
            ElseIf clsTicket.prColumnasTicket > 50 And clsTicket.prColumnasTicket < 56 Then
                cadenaParaImprimir = "CLIENTE: " & nombreCliente.ToUpper & Space(Math.Max(0, clsTicket.prColumnasTicket - 25 - nombreCliente.Length)) & tipoVenta
            ElseIf clsTicket.prColumnasTicket > 47 And clsTicket.prColumnasTicket < 51 Then
                cadenaParaImprimir = "CLIENTE: " & nombreCliente.ToUpper & Space(Math.Max(0, clsTicket.prColumnasTicket - 22 - nombreCliente.Length)) & tipoVenta
            Else
                cadenaParaImprimir = "CLIENTE: " & nombreCliente.ToUpper & Space(Math.Max(0, clsTicket.prColumnasTicket - 16 - nombreCliente.Length)) & tipoVenta
            End If

            clsTicket.AnadirLineaCabeza(Ticket.cambiarCaracteres(cadenaParaImprimir))

            ' Pads the cashier line to the full width. Without a Math.Max guard, a name longer
            ' than the width minus 8 gives Space a negative count, which raises an error.
            cadenaParaImprimir = "CAJERO: " & nombreUsuarioCajero & Space(clsTicket.prColumnasTicket - 8 - nombreUsuarioCajero.Length)

            clsTicket.AnadirLineaCabeza(Ticket.cambiarCaracteres(cadenaParaImprimir))

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el encabezado del ticket de venta.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads header then detail, each in two steps: configure the shared command, then run it into
    ''' its typed table. Each execution must come straight after its own configuration, because the
    ''' next configuration clears the parameters. With serviciosElectronicos set to True, neither
    ''' step runs.
    ''' </summary>
    Private Sub TraeDatosCotizaciones(ByVal folioCotzacion As String, ByVal codigoSucursal As Integer, ByVal serviciosElectronicos As Boolean, ByRef DSCotizaciones As CotizacionesDS)
        Try
            If Not serviciosElectronicos Then
                ConfiguraConsultaCotizacionesCab(folioCotzacion, codigoSucursal, 1, DSCotizaciones)
                lcnConexion.ExecSPQuery(DSCotizaciones.venCotizaconesCab, True, SchemaType.Source, True)
                ConfiguraConsultaCotizacionesDet(folioCotzacion, codigoSucursal, 1, DSCotizaciones)
                lcnConexion.ExecSPQuery(DSCotizaciones.venCotizacionesDet, True, SchemaType.Source, True)
            End If

        Catch ex As Exception
            Throw New Exception("Error al traer los datos de Ventas.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only prepares dbo.upCCotizacionesCab on the shared command. The caller must run it. The
    ''' folio is sent as Char 13.
    ''' </summary>
    Private Sub ConfiguraConsultaCotizacionesCab(ByVal folioVenta As String, ByVal codigoSucursal As Integer, ByVal opcion As Byte, ByRef DSCotizaciones As CotizacionesDS)
        Try
            With lcnConexion

                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()

                    .CommandText = "dbo.upCCotizacionesCab"

                    With .Parameters

                        .Add("@folioCotizacion", SqlDbType.Char, 13).Value = folioVenta
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@opcion", SqlDbType.TinyInt).Value = opcion

                    End With

                End With

            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el stored de consulta de VentasCab.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only prepares dbo.upCCotizacionesDet on the shared command, with the same key parameters as
    ''' the header query. The caller must run it.
    ''' </summary>
    Private Sub ConfiguraConsultaCotizacionesDet(ByVal folioVenta As String, ByVal codigoSucursal As Integer, ByVal opcion As Byte, ByRef DSCotizaciones As CotizacionesDS)
        Try
            With lcnConexion

                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Clear()

                    .CommandText = "dbo.upCCotizacionesDet"

                    With .Parameters

                        .Add("@folioCotizacion", SqlDbType.Char, 13).Value = folioVenta
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@opcion", SqlDbType.TinyInt).Value = opcion

                    End With

                End With

            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el stored de consulta de VentasDet.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints two lines per quote line: code and description, then the amounts. Each amount is
    ''' placed by padding the line to a column position. Adds each line's discount, with tax
    ''' included, to totalDescuento. Also changes the dataset's price, tax and discount amounts in
    ''' place when the product has a unit factor.
    ''' </summary>
    Private Sub DetalleTicketCotizacion(ByVal clsTicket As Ticket, ByVal folioCotizacion As String, ByRef totalDescuento As Double, ByRef cantidadPiezas As Double, ByVal DSCotizacion As CotizacionesDS)
        Try
            clsTicket.AnadirLineaSubcabeza(StrDup(clsTicket.prColumnasTicket, " "))
            Dim anchoColumnaCodigo As Int16 = 14
            Dim anchoColumnaDescipcion As Int16 = clsTicket.prColumnasTicket - anchoColumnaCodigo
            Dim anchoColumnaEspacio As Int16 = 1
            Dim anchoColumnaCantidad As Int16 = 6
            Dim anchoColumnaPrecioNeto As Int16 = 20
            Dim anchoColumnaDescuento As Int16 = 5
            Dim posicionColumnaPrecio As Int16 = 30
            Dim anchoColumnaPrecio As Int16 = 8
            Dim anchoColumnaImporte As Int16 = 9
            Dim anchoColumnaTotal As Int16 = clsTicket.prColumnasTicket - anchoColumnaImporte + 1
            Dim anchoColumnaPrecioDeDescuentoTotal As Int16 = 8
            Dim anchoColumnaPrecioDescuento As Int16 = 8

            ' Widths from 40 to 60 columns pick their own column positions. Any other width keeps
            ' the defaults above. In the 40-45 band, anchoColumnaTotal keeps its computed value of
            ' width minus 9 plus 1, which is 34 for 42 columns.
            Select Case clsTicket.prColumnasTicket
                Case 56 To 60
                    anchoColumnaPrecioDeDescuentoTotal = 30
                    anchoColumnaPrecioNeto = 22
                    posicionColumnaPrecio = 11
                    anchoColumnaTotal = 39
                Case 51 To 55
                    anchoColumnaPrecioDeDescuentoTotal = 29
                    anchoColumnaPrecioNeto = 21
                    posicionColumnaPrecio = 10
                    anchoColumnaTotal = 38
                Case 46 To 50
                    anchoColumnaPrecioDeDescuentoTotal = 28
                    anchoColumnaPrecioNeto = 20
                    posicionColumnaPrecio = 9
                    anchoColumnaTotal = 37
                Case 40 To 45
                    anchoColumnaPrecioNeto = 18
                    posicionColumnaPrecio = 8
                    anchoColumnaPrecioDeDescuentoTotal = 24
            End Select

            Dim lineaDetalleTicket As String
            Dim lineaCantidad As String
            Dim lineaPrecio As String
            Dim lineaImporte As String
            Dim largoParteEntera As Integer
            Dim partesCantidad As Array
            Dim precioNeto As String
            Dim porcentajeDescuento As String
            Dim precioSinIVA As Double
            Dim precioNetoSinIVA As Double
            Dim unidadConvertir As Int16

            clsTicket.AnadirLineaSubcabeza(StrDup(clsTicket.prColumnasTicket, " "))
            lineaDetalleTicket = "CODIGO        DESCRIPCION"
            clsTicket.AnadirLineaSubcabeza(lineaDetalleTicket)
            lineaDetalleTicket = Space(anchoColumnaCantidad - 4) & "CANT"
            ' Each heading is placed by padding to its position minus one and then right-aligning
            ' the label. For 42 columns: CANT ends at 6, PRECIO at 15, %DESC at 22, PREC/DES at 31
            ' and IMPORTE at 42, filling the width exactly.
            lineaDetalleTicket = lineaDetalleTicket & Space(posicionColumnaPrecio - 1 - lineaDetalleTicket.Length) & Space(anchoColumnaPrecio - 6) & "PRECIO"
            lineaDetalleTicket = lineaDetalleTicket & Space(anchoColumnaPrecioNeto - 1 - lineaDetalleTicket.Length) & Space(anchoColumnaDescuento - 5) & "%DESC"
            lineaDetalleTicket = lineaDetalleTicket & Space(anchoColumnaPrecioDeDescuentoTotal - 1 - lineaDetalleTicket.Length) & Space(anchoColumnaPrecioDescuento - 8) & "PREC/DES"
            lineaDetalleTicket = lineaDetalleTicket & Space(anchoColumnaTotal - 1 - lineaDetalleTicket.Length) & Space(anchoColumnaImporte - 7) & "IMPORTE"
            clsTicket.AnadirLineaSubcabeza(lineaDetalleTicket)
            clsTicket.AnadirLineaSubcabeza(StrDup(clsTicket.prColumnasTicket, "-"))

            Dim descripcionExtendida As String

            For Each drDetalleCotizacion As CotizacionesDS.venCotizacionesDetRow In DSCotizacion.venCotizacionesDet
                With drDetalleCotizacion
                    descripcionExtendida = ""
                    Dim Producto As New Productos(lcnConexion)
                    ' When a product is found for the related code, its unit factor multiplies the
                    ' row's unit price, IVA amount and discount amount. These changes are written
                    ' into the dataset rows, so they are also present after printing. Without a
                    ' match, the factor is 1 and the values stay as they were.
                    If (Producto.fillData(.codigoRelacionado)) Then
                        unidadConvertir = Producto.prProductosCodigosDT(0).unidad
                        .preciounitario = .preciounitario * unidadConvertir
                        .importeTasaIVA = .importeTasaIVA * unidadConvertir
                        .importeDescuento = .importeDescuento * unidadConvertir
                    Else
                        unidadConvertir = 1
                    End If
                    descripcionExtendida = .descripcion.Trim.ToUpper

                    ' The code is padded or cut to 13 characters plus one space, which matches the
                    ' 14-character code column. The description fills the rest of the width.
                    lineaDetalleTicket = (.codigoRelacionado & Space(13)).Substring(0, 13) & " "
                    lineaDetalleTicket = lineaDetalleTicket & (.descripcion & Space(anchoColumnaDescipcion)).Substring(0, anchoColumnaDescipcion)

                    clsTicket.AnadirElemento(Ticket.cambiarCaracteres(lineaDetalleTicket))

                    ' Splits the quantity's text at "." and counts the digits after it, storing
                    ' that count in largoParteEntera. Under a culture that uses a comma for
                    ' decimals, no split happens and the quantity is handled as a whole number.
                    partesCantidad = .cantidad.ToString.Split(".")
                    If partesCantidad.Length > 1 Then
                        largoParteEntera = partesCantidad(1).ToString.Length
                    Else
                        largoParteEntera = 0
                    End If

                    ' Fractional quantities are left-aligned in 6 characters with all their
                    ' decimals, so 2.5 becomes "2.5   ". Whole quantities are right-aligned, so 3
                    ' becomes "     3".
                    If largoParteEntera > 0 Then
                        lineaCantidad = Left(CStr(.cantidad.ToString("#,##0" & IIf(largoParteEntera > 0, "." & StrDup(largoParteEntera, "0"), "")) & Space(5)), anchoColumnaCantidad)
                    Else
                        lineaCantidad = Right(Space(5) & .cantidad.ToString("#,##0" & IIf(largoParteEntera > 0, "." & StrDup(largoParteEntera, "0"), "")), anchoColumnaCantidad)
                    End If

                    lineaDetalleTicket = lineaCantidad
                    ' Adds the tax rate to the unit price. For example, 100.00 at 16 becomes
                    ' 116.00, and that figure is printed in the PRECIO column.
                    precioSinIVA = .preciounitario * (1 + .porcentajeTasaIVA / 100)
                    lineaPrecio = Right(Space(anchoColumnaPrecio) & Math.Round(precioSinIVA, 2).ToString("##0.00"), anchoColumnaPrecio)
                    lineaDetalleTicket = lineaDetalleTicket & Space(posicionColumnaPrecio - 1 - lineaDetalleTicket.Length) & lineaPrecio
                    ' The discount percentage is right-aligned in 5 characters, so values wider
                    ' than that lose their leading characters.
                    porcentajeDescuento = Right(Space(8) & Math.Round(.porcentajeDescuento, 2).ToString("##0.00"), anchoColumnaDescuento)
                    lineaDetalleTicket = lineaDetalleTicket & Space(anchoColumnaPrecioNeto - 1 - lineaDetalleTicket.Length) & porcentajeDescuento
                    ' Adds this line's discount with tax included. For example, 116.00 at 10
                    ' percent for quantity 2 adds 23.20.
                    totalDescuento = totalDescuento + (.preciounitario * (1 + (.porcentajeTasaIVA / 100)) * (.porcentajeDescuento / 100)) * .cantidad
                    ' Takes the discount off the price with tax. Continuing the example, 116.00
                    ' minus 11.60 gives 104.40.
                    precioNetoSinIVA = precioSinIVA - (precioSinIVA * (.porcentajeDescuento / 100))

                    precioNeto = Right(Space(anchoColumnaPrecioDescuento) & Math.Round(precioNetoSinIVA, 2).ToString("##0.00"), anchoColumnaPrecioDescuento)
                    lineaDetalleTicket = lineaDetalleTicket & Space(anchoColumnaPrecioDeDescuentoTotal - 1 - lineaDetalleTicket.Length) & precioNeto

                    ' The amount is the quantity times the discounted price, so 2 times 104.40 is
                    ' 208.80. Right keeps only the last 9 characters, which cuts larger figures.
                    lineaImporte = Right(Space(anchoColumnaImporte) & Math.Round(.cantidad * precioNetoSinIVA, 2).ToString("##0.00"), anchoColumnaImporte)
                    lineaDetalleTicket = lineaDetalleTicket & Space(anchoColumnaTotal - 1 - lineaDetalleTicket.Length) & lineaImporte
                    clsTicket.AnadirElemento(lineaDetalleTicket)
                    clsTicket.AnadirElemento("  ")
                End With
            Next

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el detalle del ticket de cotización.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the subtotal, saving, rounding, total and an optional IVA line. All figures come from
    ''' the first header row, except the saving, which is the totalDescuento built up by the detail
    ''' pass.
    ''' </summary>
    Private Sub TotalesTicketCotizacion(ByVal clsTicket As Ticket, ByVal folioCotizacion As String, ByVal cantidadPiezas As Integer, ByVal totalDescuento As Double, ByVal DSCotizaciones As CotizacionesDS)
        Try

            Dim IVANumerico As Double = 0
            Dim convertidoLetras As String = ""
            Dim importeReferencias As Double = 0
            Dim redondeoNumerico As Double = 0
            Dim descuentoNumerico As Double = 0
            Dim totalNumerico As Double = 0
            Dim drVenta As CotizacionesDS.venCotizaconesCabRow
            Dim LineaImprimir As String
            Dim subTotalNumerico As Double = 0


            If DSCotizaciones.venCotizaconesCab.Rows.Count > 0 Then
                With DSCotizaciones.venCotizaconesCab(0)
                    drVenta = DSCotizaciones.venCotizaconesCab.Rows(0)
                    ' Adds the detail saving back onto the net amount with tax. This way the
                    ' printed lines add up: subtotal minus saving plus rounding equals total when
                    ' the sale type is C or R. Example: 200 minus 20 plus 28.80 plus 23.20 gives
                    ' 232.00, and 232.00 minus 23.20 gives a total of 208.80.
                    subTotalNumerico = .subTotal - .importeDescuento + .importeIVA + totalDescuento
                    importeReferencias = drVenta.importeDescuento
                    IVANumerico = drVenta.importeIVA
                    redondeoNumerico = drVenta.importeRedondeo

                    ' Only contado and credito sale types produce a total. Any other type, or an
                    ' empty header table, prints a total of 0.00.
                    If drVenta.tipoVenta = lcCotizacionContado Then
                        totalNumerico = .subTotal - .importeDescuento + .importeIVA + redondeoNumerico
                    ElseIf drVenta.tipoVenta = lcCotizacionCredito Then
                        totalNumerico = .subTotal - .importeDescuento + .importeIVA + redondeoNumerico
                    End If

                    totalNumerico = Math.Round(totalNumerico, 2)

                    If drVenta.tipoVenta = lcCotizacionContado Then
                        convertidoLetras = clsTicket.ConLetra(totalNumerico)
                    ElseIf drVenta.tipoVenta = lcCotizacionCredito Then
                        If drVenta.tipoPrecio = lcPrecioNeto Or drVenta.tipoPrecio.Trim = "" Then
                            convertidoLetras = clsTicket.ConLetra(totalNumerico)
                        ElseIf drVenta.tipoPrecio = lcPrecioPublico Then
                            convertidoLetras = clsTicket.ConLetra(totalNumerico)
                        End If
                    End If
                End With
            End If

            ' A 9-dash rule is right-aligned to the ticket width above and below the amount lines.
            clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(StrDup(9, "-"), clsTicket.prColumnasTicket))

            ' Each label is 15 characters, followed by the amount right-aligned in 10 characters.
            ' Right keeps only the last 10 characters, so larger amounts lose their leading
            ' digits.
            LineaImprimir = "SUBTOTAL:      " & Right(Space(10) & Math.Round(subTotalNumerico, 2).ToString("###,###,##0.00"), 10)
            clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(LineaImprimir, clsTicket.prColumnasTicket))

            LineaImprimir = "(-) SU AHORRO: " & Right(Space(10) & Math.Round(totalDescuento, 2).ToString("###,###,##0.00"), 10)
            clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(LineaImprimir, clsTicket.prColumnasTicket))

            LineaImprimir = "(+) REDONDEO:  " & Right(Space(10) & Math.Round(redondeoNumerico, 2).ToString("###,###,##0.00"), 10)
            clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(LineaImprimir, clsTicket.prColumnasTicket))

            clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(StrDup(9, "-"), clsTicket.prColumnasTicket))

            LineaImprimir = "TOTAL:         " & Right(Space(10) & Math.Round(totalNumerico, 2).ToString("###,###,##0.00"), 10)
            clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(LineaImprimir, clsTicket.prColumnasTicket))

            ' The IVA line appears only when the configuration read in TicketCotizacion asks for
            ' it.
            If imprimirIVA Then
                LineaImprimir = "IVA:           " & Right(Space(10) & Math.Round(IVANumerico, 2).ToString("###,###,##0.00"), 10)
                clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(LineaImprimir, clsTicket.prColumnasTicket))
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir los totales del ticket de venta.", ex)
        End Try
    End Sub

End Class
