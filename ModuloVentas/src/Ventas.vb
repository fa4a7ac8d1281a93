''' <summary>
''' La venta: cabecera, productos, ingresos de caja, datos adicionales, ventas pendientes,
''' seguimiento de recetas, movimientos de caja, pago de servicios, tickets y reportes de ventas.
''' Todo pasa por el comando de lcnConexion; la transacción la abre quien llama salvo que pida
''' la interna.
''' </summary>
Public Class Ventas
    Inherits ProyectoBase.ClaseBase

#Region "Declaraciones"
    Private lFolioVenta As String = ""
    Private lDTVentasDet As VentasDS.VentasDetDTDataTable
    Private lDTIngresosCaja As VentasDS.IngresosCajaDTDataTable

    Const lcVentaContado As String = "C"
    Const lcVentaCredito As String = "R"

    Public Enum TipoFiltrado As Integer
        Ninguno = 0
    End Enum

    Public Enum uOrdenamiento As Integer
        Fecha = 1
    End Enum
#End Region

    Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion)
        MyBase.New(cn)
        Try
            lDTVentasDet = New VentasDS.VentasDetDTDataTable
            lDTIngresosCaja = New VentasDS.IngresosCajaDTDataTable
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto ventas.", ex)
        End Try
    End Sub

#Region "Propiedades"
    Public Property prFolioVenta() As String
        Get
            Return lFolioVenta
        End Get
        Set(ByVal value As String)
            lFolioVenta = value
        End Set
    End Property

    ''' <summary>
    ''' Productos de la venta que graba Guardar.
    ''' </summary>
    Public Property prVentasDet() As VentasDS.VentasDetDTDataTable
        Get
            Return lDTVentasDet
        End Get
        Set(ByVal value As VentasDS.VentasDetDTDataTable)
            lDTVentasDet = value
        End Set
    End Property

    ''' <summary>
    ''' Formas de pago de la venta (o del pago de servicios) que se graban como ingresos de caja.
    ''' </summary>
    Public Property prIngresosCaja() As VentasDS.IngresosCajaDTDataTable
        Get
            Return lDTIngresosCaja
        End Get
        Set(ByVal value As VentasDS.IngresosCajaDTDataTable)
            lDTIngresosCaja = value
        End Set
    End Property
#End Region

#Region "Armado de la venta"
    ''' <summary>
    ''' Agrega la cabecera de la venta con el folio actual (prFolioVenta).
    ''' </summary>
    Public Sub AddItemVentasCab(ByVal DSVentas As VentasDS, ByVal codigoSucursal As Short, ByVal fechaVenta As Date, ByVal fechaVentaSinHora As Date,
                                ByVal tipoVenta As String, ByVal codigoCliente As Integer, ByVal codigoEmpleado As Integer, ByVal codigoBeneficiario As Integer,
                                ByVal codigoUsuarioVendedor As String, ByVal codigoUsuarioCajero As String, ByVal codigoCaja As Short,
                                ByVal subTotal As Double, ByVal importeDescuento As Double, ByVal importeIVA As Double, ByVal importeCopago As Double,
                                ByVal importeRedondeo As Double, ByVal importeCambioEfectivo As Double, ByVal importeCambioDolares As Double,
                                ByVal tipoPrecio As String, ByVal facturado As Boolean)
        Try
            DSVentas.VentasCabDT.AddVentasCabDTRow(lFolioVenta, codigoSucursal, fechaVenta, fechaVentaSinHora, tipoVenta, codigoCliente, codigoEmpleado,
                                                   codigoBeneficiario, codigoUsuarioVendedor, codigoUsuarioCajero, codigoCaja, subTotal, importeDescuento,
                                                   importeIVA, importeCopago, importeRedondeo, importeCambioEfectivo, importeCambioDolares, tipoPrecio, facturado)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar la cabecera de la venta", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Agrega un dato adicional de la venta (receta, empleado, fecha, etc.) con el folio actual.
    ''' </summary>
    Public Sub AddItemContenidoDatosVentas(ByVal DSVentas As VentasDS, ByVal codigoCliente As Integer, ByVal codigoDato As Short, ByVal contenidoDato As String,
                                           ByVal doctor As Boolean, ByVal empleado As Boolean, ByVal fecha As Boolean)
        Try
            DSVentas.ContenidoDatosVentasDT.AddContenidoDatosVentasDTRow(lFolioVenta, codigoCliente, codigoDato, contenidoDato, doctor, empleado, fecha)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar los datos adicionales de la venta", ex)
        End Try
    End Sub
#End Region

#Region "Guardar"
    ''' <summary>
    ''' Graba la venta: cabeceras, productos (prVentasDet), datos adicionales e ingresos de caja
    ''' (prIngresosCaja). Una venta sin productos no se graba, salvo el pago de servicios.
    ''' </summary>
    ''' <returns>Verdadero si se grabó; cualquier falla se lanza como excepción</returns>
    Public Function Guardar(ByVal esPagoServicios As Boolean, ByVal esTiempoAire As Boolean, ByVal usaTransaccionInterna As Boolean,
                            ByVal dtVentasCab As VentasDS.VentasCabDTDataTable,
                            ByVal dtContenidoDatosVentas As VentasDS.ContenidoDatosVentasDTDataTable,
                            ByVal dtContenidoDatosPagoServicios As VentasDS.ContenidoDatosPagoServiciosDTDataTable) As Boolean
        Try
            If dtVentasCab.Rows.Count = 0 Then
                Throw New Exception("La venta no tiene cabecera")
            End If
            If Not esPagoServicios AndAlso (lDTVentasDet Is Nothing OrElse lDTVentasDet.Rows.Count = 0) Then
                Throw New Exception("La venta no tiene productos")
            End If

            If usaTransaccionInterna Then lcnConexion.BeginTran()

            For Each drCab As VentasDS.VentasCabDTRow In dtVentasCab
                With drCab
                    afectarBD("venVentasCab", "upIVentasCab", "", 0, "folioVenta", .folioVenta, "codigoSucursal", .codigoSucursal,
                              "fechaVenta", .fechaVenta, "fechaVentaSinHora", .fechaVentaSinHora, "tipoVenta", .tipoVenta,
                              "codigoCliente", .codigoCliente, "codigoEmpleado", .codigoEmpleado, "codigoBeneficiario", .codigoBeneficiario,
                              "codigoUsuarioVendedor", .codigoUsuarioVendedor, "codigoUsuarioCajero", .codigoUsuarioCajero, "codigoCaja", .codigoCaja,
                              "subTotal", .subTotal, "importeDescuento", .importeDescuento, "importeIVA", .importeIVA, "importeCopago", .importeCopago,
                              "importeRedondeo", .importeRedondeo, "importeCambioEfectivo", .importeCambioEfectivo,
                              "importeCambioDolares", .importeCambioDolares, "tipoPrecio", .tipoPrecio, "facturado", .facturado)
                End With
            Next

            If Not esPagoServicios Then
                For Each drDet As VentasDS.VentasDetDTRow In lDTVentasDet
                    With drDet
                        ' el tiempo aire se marca en cada renglón de la venta
                        If esTiempoAire Then .tiempoAire = True
                        afectarBD("venVentasDet", "upIVentasDet", "", 0, "folioVenta", lFolioVenta, "codigoSucursal", .codigoSucursal,
                                  "codigoProducto", .codigoProducto, "renglon", .renglon, "codigoRelacionado", .codigoRelacionado,
                                  "cantidad", .cantidad, "precioUnitario", .precioUnitario, "porcentajeDescuento", .porcentajeDescuento,
                                  "importeDescuento", .importeDescuento, "importeCopago", .importeCopago, "codigoTasaIVA", .codigoTasaIVA,
                                  "porcentajeTasaIVA", .porcentajeTasaIVA, "importeTasaIVA", .importeTasaIVA, "costoUnitario", .costoUnitario,
                                  "tiempoAire", .tiempoAire, "NIPNatural", .NIPNatural, "folioFactura", "", "importeComision", .importeComision)
                    End With
                Next

                For Each drDato As VentasDS.ContenidoDatosVentasDTRow In dtContenidoDatosVentas
                    With drDato
                        afectarBD("venContenidoDatosVentas", "upIContenidoDatosVentas", "", 0, "folioVenta", .folioVenta, "codigoCliente", .codigoCliente,
                                  "codigoDato", .codigoDato, "contenidoDato", .contenidoDato)
                    End With
                Next
            Else
                For Each drDato As VentasDS.ContenidoDatosPagoServiciosDTRow In dtContenidoDatosPagoServicios
                    With drDato
                        afectarBD("venContenidoDatosPagoServicios", "upIContenidoDatosPagoServicios", "", 0, "folioPago", .folioPago,
                                  "codigoServicio", .codigoServicio, "codigoDato", .codigoDato, "contenidoDato", .contenidoDato)
                    End With
                Next
            End If

            GuardarIngresosCaja()

            If usaTransaccionInterna Then lcnConexion.CommitTran()
            Return True
        Catch ex As Exception
            If usaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar la venta", ex)
        End Try
    End Function

    ''' <summary>
    ''' Graba el pago de servicios (recargas, pagos a empresas, remesas) y sus ingresos de caja.
    ''' </summary>
    Public Function GuardarPagoServicios(ByVal guardaDetalle As Boolean, ByVal guardaIngresosCaja As Boolean, ByVal usaTransaccionInterna As Boolean,
                                         ByVal dtPagosServiciosDet As VentasDS.PagosServiciosDetDTDataTable) As Boolean
        Try
            If usaTransaccionInterna Then lcnConexion.BeginTran()

            If guardaDetalle Then
                For Each drPago As VentasDS.PagosServiciosDetDTRow In dtPagosServiciosDet
                    With drPago
                        afectarBD("venPagosServiciosDet", "upIPagosServiciosDet", "", 0, "folioPago", .folioPago,
                                  "codigoServicioElectronico", .codigoServicioElectronico, "codigoSucursal", .codigoSucursal, "codigoCaja", .codigoCaja,
                                  "tipoServicio", .tipoServicio, "fechaHoraTransaccion", .fechaHoraTransaccion, "SKU", .SKU, "referencia", .referencia,
                                  "idOperacion", .idOperacion, "confirmacion", .confirmacion, "importe", .importe, "importeIVA", .importeIVA,
                                  "noSecUnico", .noSecUnico, "noSecUnicoPT", .noSecUnicoPT, "NoFactura", .NoFactura, "codigoRespuesta", .codigoRespuesta,
                                  "cargoXServicio", .cargoXServicio, "IVACargoXServicio", .IVACargoXServicio, "esNIPContingencia", .esNIPContingencia,
                                  "esReversoDevol", .esReversoDevol, "importeCambioEfectivo", .importeCambioEfectivo, "codigoUsuarioCajero", .codigoUsuarioCajero)
                    End With
                Next
            End If

            If guardaIngresosCaja Then GuardarIngresosCaja()

            If usaTransaccionInterna Then lcnConexion.CommitTran()
            Return True
        Catch ex As Exception
            If usaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el pago de servicios", ex)
        End Try
    End Function

    Private Sub GuardarIngresosCaja()
        If lDTIngresosCaja Is Nothing Then Exit Sub
        For Each drIngreso As VentasDS.IngresosCajaDTRow In lDTIngresosCaja
            With drIngreso
                afectarBD("venIngresosCaja", "upIIngresosCaja", "", 0, "folioVenta", .folioVenta, "codigoFormaPago", .codigoFormaPago,
                          "codigoSucursal", .codigoSucursal, "codigoCaja", .codigoCaja, "codigoUsuarioCajero", .codigoUsuarioCajero,
                          "fechaIngreso", .fechaIngreso, "fechaHoraIngreso", .fechaHoraIngreso, "numeroDocumento", .numeroDocumento,
                          "numeroAutorizacion", .numeroAutorizacion, "importePago", .importePago, "tipoCambio", .tipoCambio)
            End With
        Next
    End Sub

    ''' <summary>
    ''' Graba los datos de receta y médico de los productos con seguimiento.
    ''' </summary>
    Public Function GuardarVentasSeguimiento(ByVal usaTransaccionInterna As Boolean, ByVal dtVentasSeguimiento As VentasDS.ventasSeguimientoDTDataTable) As Boolean
        Try
            If usaTransaccionInterna Then lcnConexion.BeginTran()
            For Each drSeguimiento As VentasDS.ventasSeguimientoDTRow In dtVentasSeguimiento
                With drSeguimiento
                    afectarBD("venVentasSeguimiento", "upIVentasSeguimiento", "", 0, "folioVenta", lFolioVenta, "codigoSucursal", .codigoSucursal,
                              "codigoProducto", .codigoProducto, "codigoRelacionado", .codigoRelacionado, "receta", .receta, "cedula", .cedula,
                              "nombreMedico", .nombreMedico, "domicilioDoctor", .domicilioDoctor, "retenerReceta", .retenerReceta,
                              "consecutivoReceta", .consecutivoReceta, "consecutivo", .consecutivo)
                End With
            Next
            If usaTransaccionInterna Then lcnConexion.CommitTran()
            Return True
        Catch ex As Exception
            If usaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el seguimiento de la venta", ex)
        End Try
    End Function

    ''' <summary>
    ''' Graba los renglones de la venta con programa de beneficios (para su conciliación); cada
    ''' columna de la tabla es un campo de venVentasProgramasBeneficios.
    ''' </summary>
    Public Function GuardarVentasProgramaBeneficios(ByVal usaTransaccionInterna As Boolean, ByVal dtProgramaBeneficios As DataTable) As Boolean
        Try
            If usaTransaccionInterna Then lcnConexion.BeginTran()
            For Each drPrograma As DataRow In dtProgramaBeneficios.Rows
                Dim datos As New List(Of Object)
                For Each columna As DataColumn In dtProgramaBeneficios.Columns
                    datos.Add(columna.ColumnName)
                    datos.Add(drPrograma(columna))
                Next
                afectarBD("venVentasProgramasBeneficios", "upIVentasProgramasBeneficios", "", 0, datos.ToArray)
            Next
            If usaTransaccionInterna Then lcnConexion.CommitTran()
            Return True
        Catch ex As Exception
            If usaTransaccionInterna Then lcnConexion.RollbackTran()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Graba un ingreso ("I") o retiro ("E") de efectivo de la caja.
    ''' </summary>
    Public Function GuardarMovimientosCaja(ByVal folioMovimientoCaja As String, ByVal codigoSucursal As Integer, ByVal tipoMovimiento As String,
                                           ByVal codigoCaja As Integer, ByVal codigoUsuario As String, ByVal fechaMovimiento As Date,
                                           ByVal observaciones As String, ByVal importe As Double, ByVal usaTransaccionInterna As Boolean) As Boolean
        Try
            If usaTransaccionInterna Then lcnConexion.BeginTran()
            Dim noReg As Integer = afectarBD("venMovimientosCaja", "upIMovimientosCaja", "", 0, "folioMovimientoCaja", folioMovimientoCaja,
                                             "codigoSucursal", codigoSucursal, "tipoMovimiento", tipoMovimiento, "codigoCaja", codigoCaja,
                                             "codigoUsuario", codigoUsuario, "fechaMovimiento", fechaMovimiento, "observaciones", observaciones,
                                             "importe", importe, "estatus", "V")
            If usaTransaccionInterna Then lcnConexion.CommitTran()
            Return noReg > 0
        Catch ex As Exception
            If usaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el movimiento de caja", ex)
        End Try
    End Function
#End Region

#Region "Ventas pendientes"
    ''' <summary>
    ''' Guarda una venta pendiente (cabecera y productos). El número de ticket lo da el stored
    ''' procedure y se pone en los productos.
    ''' </summary>
    Public Function AfectarVentasPendientes(ByVal noTicket As Integer, ByVal codigoSucursal As Integer, ByVal fecha As Date, ByVal tipoVenta As String,
                                            ByVal codigoCliente As Integer, ByVal importeTotal As Double, ByVal observaciones As String,
                                            ByVal dtVentasPendientesDet As VentasDS.ventasPendientesDetDataTable) As Boolean
        Try
            afectarBD("venVentasPendientesCab", "upIVentasPendientesCab", "noTicket", 0, "noTicket", noTicket, "codigoSucursal", codigoSucursal,
                      "fecha", fecha, "tipoVenta", tipoVenta, "codigoCliente", codigoCliente, "importeTotal", importeTotal, "observaciones", observaciones)
            noTicket = CInt(lcnConexion.Command.Parameters("@noTicket").Value)

            For Each drDet As VentasDS.ventasPendientesDetRow In dtVentasPendientesDet
                With drDet
                    afectarBD("venVentasPendientesDet", "upIVentasPendientesDet", "", 0, "noTicket", noTicket, "codigoSucursal", codigoSucursal,
                              "codigoProducto", .codigoProducto, "renglon", .renglon, "codigoRelacionado", .codigoRelacionado,
                              "descripcionProducto", .descripcionProducto, "cantidad", .cantidad, "precioUnitario", .precioUnitario,
                              "porcentajeDescuento", .porcentajeDescuento, "importeDescuento", .importeDescuento, "importeCopago", .importeCopago,
                              "codigoTasaIVA", .codigoTasaIVA, "porcentajeTasaIVA", .porcentajeTasaIVA, "importeTasaIVA", .importeTasaIVA,
                              "costounitario", .costounitario, "importeComision", .importeComision)
                End With
            Next
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la venta pendiente", ex)
        End Try
    End Function

    Public Sub FillDataVentasPendientesCab(ByVal filtro As TipoFiltrado, ByVal codigoSucursal As Integer,
                                           ByRef dtVentasPendientesCab As VentasDS.ventasPendientesCabDataTable, ByVal ordenamiento As uOrdenamiento)
        Try
            dtVentasPendientesCab.Clear()
            traeDatos("venVentasPendientesCab", "upCVentasPendientesCab", dtVentasPendientesCab, ordenamiento, "codigoSucursal", codigoSucursal)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las ventas pendientes", ex)
        End Try
    End Sub

    Public Sub FillDataVentasPendientesDet(ByVal noTicket As Integer, ByVal codigoSucursal As Integer,
                                           ByRef dtVentasPendientesDet As VentasDS.ventasPendientesDetDataTable, ByVal opcion As Integer)
        Try
            dtVentasPendientesDet.Clear()
            traeDatos("venVentasPendientesDet", "upCVentasPendientesDet", dtVentasPendientesDet, opcion, "noTicket", noTicket, "codigoSucursal", codigoSucursal)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los productos de la venta pendiente", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Borra ventas pendientes: opción 1 las de la sucursal anteriores a la fecha, opción 2 el
    ''' ticket indicado.
    ''' </summary>
    Public Sub EliminaVentas(ByVal noTicket As Integer, ByVal codigoSucursal As Integer, ByVal fecha As Date, ByVal opcion As Integer)
        Try
            afectarBD("venVentasPendientesCab", "upEVentasPendientes", "", opcion, "noTicket", noTicket, "codigoSucursal", codigoSucursal, "fecha", fecha)
        Catch ex As Exception
            Throw New Exception("Error al tratar de eliminar las ventas pendientes", ex)
        End Try
    End Sub
#End Region

#Region "Consultas"
    ''' <summary>
    ''' Trae la venta: cabecera y, según sea venta o pago de servicios, sus productos o el detalle
    ''' del pago.
    ''' </summary>
    Public Sub FillData(ByVal folioVenta As String, ByVal codigoSucursal As Integer, ByVal serviciosElectronicos As Boolean, ByRef DSVentas As VentasDS)
        Try
            lFolioVenta = folioVenta
            traeDatos("venVentasCab", "upCVentasCab", DSVentas.VentasCabDT, 1, "folioVenta", folioVenta, "codigoSucursal", codigoSucursal)
            If serviciosElectronicos Then
                traeDatos("venPagosServiciosDet", "upCPagosServiciosDet", DSVentas.PagosServiciosDetDT, 1, "folioPago", folioVenta)
            Else
                traeDatos("venVentasDet", "upCVentasDet", DSVentas.VentasDetDT, 1, "folioVenta", folioVenta, "codigoSucursal", codigoSucursal)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Listado de ventas (cabeceras y productos) por fechas, cliente o folio según la opción.
    ''' </summary>
    Public Function FillData(ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal codigoCliente As Integer,
                             ByVal codigoSucursal As Integer, ByVal folioVenta As String, ByVal opcion As Integer) As VentasListadoDS
        Try
            Dim objConsulta As New VentasListadoDS
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "dbo.upCListadoVentas"
                    With .Parameters
                        .Clear()
                        .Add("@fechaInicial", SqlDbType.DateTime).Value = fechaInicial
                        .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                        .Add("@codigoCliente", SqlDbType.Int).Value = codigoCliente
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@folioVenta", SqlDbType.VarChar, 10).Value = folioVenta
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With
                .DataAdapter.SelectCommand = .Command
                ' primero las cabeceras y luego los productos
                .DataAdapter.TableMappings.Clear()
                .DataAdapter.TableMappings.Add(New System.Data.Common.DataTableMapping("Table", objConsulta.ListadoVentasCab.TableName))
                .DataAdapter.TableMappings.Add(New System.Data.Common.DataTableMapping("Table1", objConsulta.ListadoVentasDet.TableName))
                .ExecSPQuery(objConsulta, False, True)
            End With
            Return objConsulta
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el listado de ventas", ex)
        End Try
    End Function

    ''' <summary>
    ''' Verdadero si la consulta trajo la cabecera de la venta.
    ''' </summary>
    Public Overloads Function hayDatos(ByVal DSVentas As VentasDS) As Boolean
        Return DSVentas.VentasCabDT.Rows.Count > 0
    End Function

    ''' <summary>
    ''' Ingresos de caja (formas de pago) de una venta.
    ''' </summary>
    Public Sub fillDataIngresosFormaDePago(ByVal folioVenta As String, ByVal dtIngresos As VentasDS.IngresosCajaDTDataTable)
        Try
            traeDatos("venIngresosCaja", "upCIngresosCaja", dtIngresos, 1, "folioVenta", folioVenta)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las formas de pago de la venta", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Formas de pago de una venta con su descripción, para el ticket electrónico.
    ''' </summary>
    Public Sub TraeIngresosFormasDePago(ByVal folioVenta As String, ByVal dtFormasPago As VentasDS.IngresosFormaPagoDTDataTable)
        Try
            traeDatos("venIngresosCaja", "upCIngresosCaja", dtFormasPago, 2, "folioVenta", folioVenta)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar las formas de pago de la venta", ex)
        End Try
    End Sub

    Public Sub FillDataVentasSeguimiento(ByVal folioVenta As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer,
                                         ByVal codigoRelacionado As String, ByVal cedula As String, ByVal receta As String,
                                         ByVal nombreMedico As String, ByVal domicilioDoctor As String, ByVal opcion As Integer, ByRef dtSeguimiento As DataTable)
        Try
            traeDatos("venVentasSeguimiento", "upCVentasSeguimiento", dtSeguimiento, opcion, "folioVenta", folioVenta, "codigoSucursal", codigoSucursal,
                      "codigoProducto", codigoProducto, "codigoRelacionado", codigoRelacionado, "cedula", cedula, "receta", receta,
                      "nombreMedico", nombreMedico, "domicilioDoctor", domicilioDoctor)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el seguimiento de ventas", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Último consecutivo de seguimiento y de la receta dada.
    ''' </summary>
    Public Sub ConsultaConsecutivo(ByRef dtConsecutivo As VentasDS.ConsecutivoSeguimientoDTDataTable, ByVal receta As String, ByVal opcion As Integer)
        Try
            LlenaConsulta("dbo.upCConsecutivoSeguimiento", dtConsecutivo, "@receta", receta, "@opcion", opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el consecutivo de seguimiento", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Corre un stored procedure de consulta con los parámetros dados en pares nombre, valor y
    ''' llena la tabla.
    ''' </summary>
    Private Sub LlenaConsulta(ByVal nombreStoredProcedure As String, ByVal dtDatos As DataTable, ParamArray parametros() As Object)
        With lcnConexion.Command
            .CommandType = CommandType.StoredProcedure
            .CommandText = nombreStoredProcedure
            .Parameters.Clear()
            For i As Integer = 0 To parametros.Length - 1 Step 2
                .Parameters.AddWithValue(CStr(parametros(i)), parametros(i + 1))
            Next
        End With
        lcnConexion.ExecSPQuery(dtDatos, True, SchemaType.Source, True)
    End Sub
#End Region

#Region "Resumen diario"
    Public Sub FillDataResumenDiarioVentas(ByVal fecha As Date, ByRef dtVentas As ResumenDiarioDS.VentasDTDataTable, ByVal codigoUsuario As String, Optional ByVal opcion As Integer = 1)
        ResumenDiario(fecha, dtVentas, codigoUsuario, opcion)
    End Sub

    Public Sub FillDataResumenDiarioIngresos(ByVal fecha As Date, ByVal dtIngresos As DataTable, ByVal codigoUsuario As String, Optional ByVal opcion As Integer = 2)
        ResumenDiario(fecha, dtIngresos, codigoUsuario, opcion)
    End Sub

    Public Sub FillDataResumenDiarioEgresos(ByVal fecha As Date, ByVal dtEgresos As DataTable, ByVal codigoUsuario As String, Optional ByVal opcion As Integer = 3)
        ResumenDiario(fecha, dtEgresos, codigoUsuario, opcion)
    End Sub

    Public Sub FillDataResumenDiarioPagosTarjeta(ByVal fecha As Date, ByVal dtPagos As DataTable, ByVal codigoUsuario As String)
        ResumenDiario(fecha, dtPagos, codigoUsuario, 4)
    End Sub

    Public Sub FillDataResumenDiarioPagosCheque(ByVal fecha As Date, ByVal dtPagos As DataTable, ByVal codigoUsuario As String)
        ResumenDiario(fecha, dtPagos, codigoUsuario, 7)
    End Sub

    ''' <summary>
    ''' Opciones: 1 ventas, 2 ingresos, 3 egresos, 4 pagos con tarjeta, 5 ingresos y 6 egresos
    ''' para el reporte, 7 pagos con cheque. Usuario en blanco es el de todos los cajeros.
    ''' </summary>
    Private Sub ResumenDiario(ByVal fecha As Date, ByVal dtDatos As DataTable, ByVal codigoUsuario As String, ByVal opcion As Integer)
        Try
            LlenaConsulta("dbo.upCResumenDiario", dtDatos, "@fecha", fecha, "@codigoUsuario", codigoUsuario, "@opcion", opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar el resumen diario", ex)
        End Try
    End Sub
#End Region

#Region "Reportes"
    Public Sub traeDatosReporteUtilidades(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                          ByVal dtReporte As VentasDS.RepVentasyUtilidadDTDataTable, ByVal opcion As Byte, ByVal filtro As Byte)
        Reporte("dbo.upCReporteVentasUtilidad", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial, "@fechaFinal", fechaFinal,
                "@filtro", filtro, "@opcion", opcion)
    End Sub

    Public Sub TraeDatosReporteVentas(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                      ByVal dtReporte As VentasDS.ReporteVentasDTDataTable, ByVal opcion As Integer, ByVal ventasNetas As Byte)
        Reporte("dbo.upCReporteVentas", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial, "@fechaFinal", fechaFinal,
                "@ventasNetas", ventasNetas, "@opcion", opcion)
    End Sub

    Public Sub TraeDatosReporteVentasDetalle(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                             ByVal dtReporte As VentasDS.ReporteVentasDetDTDataTable, ByVal opcion As Integer, ByVal ventasNetas As Byte)
        Reporte("dbo.upCReporteVentas", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial, "@fechaFinal", fechaFinal,
                "@ventasNetas", ventasNetas, "@opcion", opcion)
    End Sub

    Public Sub TraeDatosReporteVentasVista(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                           ByVal dtReporte As VentasDS.ReporteVentasVistaDTDataTable,
                                           ByVal agrupador1 As Byte, ByVal agrupador2 As Byte, ByVal agrupador3 As Byte,
                                           ByVal codigoCliente As Integer, ByVal codigoDepartamento As Integer, ByVal gravaIVA As Integer,
                                           ByVal codigoProducto As Integer, ByVal seguimiento As Integer, ByVal tipoProducto As String,
                                           ByVal tipoVenta As String, ByVal codigoUsuario As String, ByVal caducidad As Integer,
                                           ByVal opcion As Integer, ByVal ventasNetas As Byte)
        Reporte("dbo.upCReporteVentasVista", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial, "@fechaFinal", fechaFinal,
                "@agrupador1", agrupador1, "@agrupador2", agrupador2, "@agrupador3", agrupador3, "@codigoCliente", codigoCliente,
                "@codigoDepartamento", codigoDepartamento, "@gravaIVA", gravaIVA, "@codigoProducto", codigoProducto, "@seguimiento", seguimiento,
                "@tipoProducto", tipoProducto, "@tipoVenta", tipoVenta, "@codigoUsuario", codigoUsuario, "@caducidad", caducidad,
                "@ventasNetas", ventasNetas, "@opcion", opcion)
    End Sub

    Public Sub TraeDatosReporteDevoluciones(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal folioDevolucion As String,
                                            ByVal agrupador1 As Integer, ByVal agrupador2 As Integer, ByVal agrupador3 As Integer,
                                            ByVal codigoCliente As Integer, ByVal codigoDepartamento As Integer, ByVal gravaIVA As Integer,
                                            ByVal codigoProducto As Integer, ByVal seguimiento As Integer, ByVal tipoProducto As String,
                                            ByVal tipoDevolucion As String, ByVal codigoUsuario As String, ByVal caducidad As Integer,
                                            ByVal dtReporte As DevolucionesDS.ReporteDevolucionesVistaDTDataTable)
        Reporte("dbo.upCReporteDevolucionesVista", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial, "@fechaFinal", fechaFinal,
                "@folioDevolucion", folioDevolucion, "@agrupador1", agrupador1, "@agrupador2", agrupador2, "@agrupador3", agrupador3,
                "@codigoCliente", codigoCliente, "@codigoDepartamento", codigoDepartamento, "@gravaIVA", gravaIVA, "@codigoProducto", codigoProducto,
                "@seguimiento", seguimiento, "@tipoProducto", tipoProducto, "@tipoDevolucion", tipoDevolucion, "@codigoUsuario", codigoUsuario,
                "@caducidad", caducidad)
    End Sub

    Public Sub TraeDatosReporteSeguimiento(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                           ByVal dtReporte As VentasDS.ReporteSeguimientoDTDataTable, ByVal opcion As Integer)
        Reporte("dbo.upCReporteSeguimiento", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial, "@fechaFinal", fechaFinal,
                "@opcion", opcion)
    End Sub

    Public Sub TraeDatosReporteSeguimientoCofepris(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                                   ByVal dtReporte As VentasDS.ReporteCOFEPRISDTDataTable, ByVal opcion As Integer)
        Reporte("dbo.upCReporteSeguimientoCofepris", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial,
                "@fechaFinal", fechaFinal, "@opcion", opcion)
    End Sub

    Public Sub TraeDatosReporteListadoFacturas(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                               ByVal dtReporte As FacturasDS.ReporteListadoFacturasDTDataTable, ByVal opcion As Integer)
        Reporte("dbo.upCReporteListadoFacturas", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial,
                "@fechaFinal", fechaFinal, "@opcion", opcion)
    End Sub

    Public Sub TraeDatosReporteVentasServiciosElectronicos(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                                           ByVal proveedorTAE As Integer, ByVal proveedorPS As Integer,
                                                           ByVal dtReporte As VentasDS.ReporteVentasServiciosElectronicosDTDataTable, ByVal opcion As Integer)
        Reporte("dbo.upCReporteVentasServiciosElectronicos", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial,
                "@fechaFinal", fechaFinal, "@proveedorTAE", proveedorTAE, "@proveedorPS", proveedorPS, "@opcion", opcion)
    End Sub

    Public Sub TraeDatosReporteProductosMasVendidos(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                                    ByVal cantidadProductos As Integer,
                                                    ByVal dtReporte As VentasDS.ReporteProductosMasVendidosDTDataTable, ByVal opcion As Integer)
        Reporte("dbo.upCReporteProductosMasVendidos", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial,
                "@fechaFinal", fechaFinal, "@cantidadProductos", cantidadProductos, "@opcion", opcion)
    End Sub

    Public Sub TraeDatosReporteConciliacionCirculoSalud(ByVal codigoSucursal As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date,
                                                        ByVal dtReporte As VentasDS.ReporteCirculoSDTDataTable, ByVal agrupador1 As Byte,
                                                        ByVal agrupador2 As Byte, ByVal codigoProducto As Integer, ByVal opcion As Integer)
        Reporte("dbo.upCReporteProgramasBeneficios", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaInicial", fechaInicial,
                "@fechaFinal", fechaFinal, "@agrupador1", agrupador1, "@agrupador2", agrupador2, "@codigoProducto", codigoProducto, "@opcion", opcion)
    End Sub

    Public Sub traeDatosReporteRitmoDeVentas(ByVal codigoSucursal As Integer, ByVal numeroDias As Integer, ByVal mes As Integer, ByVal anio As Integer,
                                             ByVal dtReporte As VentasDS.ReporteRitmoDeVentasDTDataTable, ByVal opcion As Integer)
        Reporte("dbo.upCReporteRitmoDeVentas", dtReporte, "@codigoSucursal", codigoSucursal, "@numeroDias", numeroDias, "@mes", mes,
                "@anio", anio, "@opcion", opcion)
    End Sub

    Public Sub traeDatosReporteGastosMensual(ByVal codigoSucursal As Integer, ByVal mes As Integer, ByVal anio As Integer,
                                             ByVal dtReporte As VentasDS.ReporteGastosMesualDTDataTable, ByVal opcion As Integer)
        Reporte("dbo.upCReporteGastosMensual", dtReporte, "@codigoSucursal", codigoSucursal, "@mes", mes, "@anio", anio, "@opcion", opcion)
    End Sub

    ''' <summary>
    ''' Opciones: 1 pagos con tarjeta y cheques, 2 ingresos, 3 egresos del mes.
    ''' </summary>
    Public Sub traeDatosReporteGastos(ByVal codigoSucursal As Integer, ByVal fechaMes As Date, ByVal codigoUsuario As String,
                                      ByVal dtReporte As DataTable, ByVal opcion As Integer)
        Reporte("dbo.upCReporteGastos", dtReporte, "@codigoSucursal", codigoSucursal, "@fechaMes", fechaMes, "@codigoUsuario", codigoUsuario,
                "@opcion", opcion)
    End Sub

    Private Sub Reporte(ByVal nombreStoredProcedure As String, ByVal dtReporte As DataTable, ParamArray parametros() As Object)
        Try
            LlenaConsulta(nombreStoredProcedure, dtReporte, parametros)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar los datos del reporte", ex)
        End Try
    End Sub
#End Region

#Region "Tickets"
    ''' <summary>
    ''' Devuelve el escritor de la impresora de tickets y los caracteres que cortan el papel, o
    ''' Nothing si la impresora no está disponible.
    ''' </summary>
    Public Function configuraImpresora(ByRef caracteresCortarPapel As String, ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral) As System.IO.StreamWriter
        Try
            If Not clsConfiguracionGeneral.existeImpresora Then Return Nothing
            ' GS V 1: corte parcial del papel
            caracteresCortarPapel = Chr(29) & "V" & Chr(1)
            Return New System.IO.StreamWriter(clsConfiguracionGeneral.prRutaImpresora, True)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Imprime el ticket de la venta. Con folio en blanco imprime un ticket de prueba.
    ''' </summary>
    Public Function TicketVenta(ByVal folioVenta As String, ByVal codigoCaja As Integer, ByVal reimpresion As Boolean,
                                ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral, Optional ByVal abrirCajon As Boolean = False,
                                Optional ByVal serviciosElectronicos As Boolean = False, Optional ByVal sNIP As String = "",
                                Optional ByVal sMsgObligatorio As String = "", Optional ByVal sMsgPromocion As String = "",
                                Optional ByVal nSaldo As Double = 0) As Byte
        Try
            Dim clsTicket As New ModuloCatalogos.Ticket(clsConfiguracionGeneral)
            Dim DSVentas As New VentasDS
            Dim nombreUsuario As String = ""
            Dim totalDescuento As Double = 0
            Dim folio As String = folioVenta

            If folioVenta <> "" Then
                FillData(folioVenta, clsConfiguracionGeneral.prCodigoSucursal, serviciosElectronicos, DSVentas)
                fillDataIngresosFormaDePago(folioVenta, DSVentas.IngresosCajaDT)
            Else
                ' datos del ticket de prueba
                folio = "V" & Today.Year.ToString.Substring(2) & "0000001"
                DSVentas.VentasCabDT.AddVentasCabDTRow(folio, clsConfiguracionGeneral.prCodigoSucursal, Now, Today, lcVentaContado, 0, 0, 0,
                                                       clsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado,
                                                       clsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, codigoCaja, 100, 10, 14.4, 0, 0, 0, 0, "P", False)
                DSVentas.VentasDetDT.AddVentasDetDTRow(folio, clsConfiguracionGeneral.prCodigoSucursal, 1, 1, "PRODUCTO DE PRUEBA", "0000000000001", 1, 100, 10, 10,
                                                       0, 1, 16, 14.4, 0, False, False, "", 0, 100, 1, 116, 11.6, 116, False, "", 116, 10, 11.6)
            End If

            Dim usuarioCajero As New Torvavan.TI.CalleRo.UsuarioLogueado(lcnConexion, "torvavan")
            If usuarioCajero.LoguearByID(DSVentas.VentasCabDT(0).codigoUsuarioCajero, 1) = "True" Then nombreUsuario = usuarioCajero.NombUsuario

            EncabezadoTicketVenta(clsTicket, reimpresion, folioVenta = "", nombreUsuario, DSVentas.VentasCabDT(0))
            DetalleTicketVenta(clsTicket, totalDescuento, DSVentas.VentasDetDT)
            TotalesTicketVenta(clsTicket, totalDescuento, clsConfiguracionGeneral.prImprimirIVA, DSVentas)

            If sNIP <> "" Then clsTicket.AnadirTotal("NIP: " & sNIP)
            If nSaldo <> 0 Then clsTicket.AnadirTotal("SALDO: " & nSaldo.ToString("###,###,##0.00"))
            If sMsgObligatorio <> "" Then clsTicket.AnadirTotal(sMsgObligatorio)
            If sMsgPromocion <> "" Then clsTicket.AnadirTotal(sMsgPromocion)

            clsTicket.AnadirCodigoBarras(folio)
            If clsConfiguracionGeneral.prInfoTicket.ToString.Length > 0 Then
                clsTicket.AnadeLineaAlPie(clsConfiguracionGeneral.prInfoTicket.ToUpper)
            End If
            clsTicket.ImprimirTicket()
            Return 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el ticket de venta.", ex)
        End Try
    End Function

    Private Sub EncabezadoTicketVenta(ByVal clsTicket As ModuloCatalogos.Ticket, ByVal reimpresion As Boolean, ByVal prueba As Boolean,
                                      ByVal nombreUsuario As String, ByVal drVentasCab As VentasDS.VentasCabDTRow)
        Try
            Dim clsCliente As New ModuloCatalogos.Clientes(lcnConexion)
            Dim nombreCliente As String = ""
            Dim tipoVenta As String = IIf(drVentasCab.tipoVenta = lcVentaContado, "CONTADO", IIf(drVentasCab.tipoVenta = lcVentaCredito, "CREDITO", ""))

            If Not prueba AndAlso clsCliente.FillData(drVentasCab.codigoCliente, clsTicket.prConfiguracionGeneral.prCodigoSucursal) Then
                nombreCliente = clsCliente.prUnRegistro(ModuloCatalogos.Clientes.campo.nombreCliente).ToString.Trim.ToUpper
            End If

            clsTicket.EncabezadoTicketGeneral(reimpresion, prueba)
            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(clsTicket.centrarTexto("***  VENTA  ***"))
            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(clsTicket.alinearTextoDerecha(drVentasCab.fechaVenta.ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", drVentasCab.fechaVenta).ToUpper))
            clsTicket.AnadirLineaCabeza("FOLIO: " & drVentasCab.folioVenta.Trim & "  " & tipoVenta)
            clsTicket.AnadirLineaCabeza(ModuloCatalogos.Ticket.cambiarCaracteres("CLIENTE: " & Left(nombreCliente, clsTicket.prColumnasTicket - 9)))
            clsTicket.AnadirLineaCabeza(ModuloCatalogos.Ticket.cambiarCaracteres("CAJERO: " & Left(nombreUsuario.Trim, clsTicket.prColumnasTicket - 8)))
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el encabezado del ticket de venta.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dos renglones por producto: código con descripción, y cantidad, precio (la caja lo guarda
    ''' con IVA), % de descuento e importe. Acumula en totalDescuento el descuento por porcentaje.
    ''' </summary>
    Private Sub DetalleTicketVenta(ByVal clsTicket As ModuloCatalogos.Ticket, ByRef totalDescuento As Double, ByVal dtVentasDet As VentasDS.VentasDetDTDataTable)
        Try
            Dim columnas As Integer = clsTicket.prColumnasTicket
            Dim linea As String
            Dim precioConIVA As Double
            Dim precioNeto As Double

            clsTicket.AnadirLineaSubcabeza(" ")
            clsTicket.AnadirLineaSubcabeza("CODIGO        DESCRIPCION")
            clsTicket.AnadirLineaSubcabeza("  CANT    PRECIO  %DESC" & Space(Math.Max(columnas - 30, 1)) & "IMPORTE")
            clsTicket.AnadirLineaSubcabeza(StrDup(columnas, "-"c))

            For Each drDet As VentasDS.VentasDetDTRow In dtVentasDet
                With drDet
                    linea = (.codigoRelacionado & Space(13)).Substring(0, 13) & " " & Left(.descripcion.Trim.ToUpper, columnas - 14)
                    clsTicket.AnadirElemento(ModuloCatalogos.Ticket.cambiarCaracteres(linea))

                    precioConIVA = .precioUnitario
                    precioNeto = precioConIVA - precioConIVA * (.porcentajeDescuento / 100)
                    totalDescuento += precioConIVA * (.porcentajeDescuento / 100) * .cantidad

                    linea = Right(Space(6) & .cantidad.ToString("#,##0.##"), 6) & Right(Space(10) & precioConIVA.ToString("##0.00"), 10) &
                            Right(Space(7) & .porcentajeDescuento.ToString("##0.00"), 7)
                    linea = linea & Right(Space(columnas) & Math.Round(.cantidad * precioNeto, 2).ToString("###,##0.00"), Math.Max(columnas - linea.Length, 10))
                    clsTicket.AnadirElemento(linea)
                End With
            Next
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el detalle del ticket de venta.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Subtotal antes del ahorro, ahorro (el descuento de la venta más el de los renglones),
    ''' redondeo y total (subTotal - descuento + IVA + redondeo), el IVA si se pide, las formas de
    ''' pago con su descripción y el cambio.
    ''' </summary>
    Private Sub TotalesTicketVenta(ByVal clsTicket As ModuloCatalogos.Ticket, ByVal totalDescuento As Double, ByVal imprimirIVA As Boolean, ByVal DSVentas As VentasDS)
        Try
            Dim columnas As Integer = clsTicket.prColumnasTicket

            With DSVentas.VentasCabDT(0)
                Dim totalNumerico As Double = Math.Round(.subTotal - .importeDescuento + .importeIVA + .importeRedondeo, 2)
                Dim formasPago As New VentasDS.IngresosFormaPagoDTDataTable
                totalDescuento += .importeDescuento
                If DSVentas.IngresosCajaDT.Rows.Count > 0 Then TraeIngresosFormasDePago(.folioVenta, formasPago)

                clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(StrDup(9, "-"c), columnas))
                clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha("SUBTOTAL:      " & Right(Space(10) & Math.Round(totalNumerico - .importeRedondeo + totalDescuento, 2).ToString("###,###,##0.00"), 10), columnas))
                clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha("(-) SU AHORRO: " & Right(Space(10) & Math.Round(totalDescuento, 2).ToString("###,###,##0.00"), 10), columnas))
                clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha("(+) REDONDEO:  " & Right(Space(10) & Math.Round(.importeRedondeo, 2).ToString("###,###,##0.00"), 10), columnas))
                clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(StrDup(9, "-"c), columnas))
                clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha("TOTAL:         " & Right(Space(10) & totalNumerico.ToString("###,###,##0.00"), 10), columnas))
                If imprimirIVA Then
                    clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha("IVA:           " & Right(Space(10) & Math.Round(.importeIVA, 2).ToString("###,###,##0.00"), 10), columnas))
                End If
                clsTicket.AnadirTotal(" ")
                clsTicket.AnadirTotal("Son: (" & clsTicket.ConLetra(totalNumerico) & ")")
                clsTicket.AnadirTotal(" ")

                For Each drIngreso As VentasDS.IngresosFormaPagoDTRow In formasPago
                    clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha(ModuloCatalogos.Ticket.cambiarCaracteres(drIngreso.descripcionFormaPago.Trim.ToUpper) & ": " & Right(Space(10) & drIngreso.importePago.ToString("###,###,##0.00"), 10), columnas))
                Next
                If .importeCambioEfectivo > 0 Then
                    clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha("CAMBIO:        " & Right(Space(10) & .importeCambioEfectivo.ToString("###,###,##0.00"), 10), columnas))
                End If
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir los totales del ticket de venta.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ticket del pago de servicios, recarga o remesa: el detalle del pago y los campos que dio
    ''' el proveedor (la última columna de dtCampos: el dato de Datalogic o la leyenda de PagaTodo,
    ''' 3V Digital y ServyTAE, que se parte al ancho del ticket).
    ''' </summary>
    Public Sub TicketServiciosElectronicos(ByVal folioPago As String, ByVal reimpresion As Boolean, ByVal abrirCajon As Boolean,
                                           ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral, ByVal proveedor As Integer,
                                           ByVal dtCampos As DataTable, ByVal preaprobado As Boolean)
        Try
            Dim clsTicket As New ModuloCatalogos.Ticket(clsConfiguracionGeneral)
            Dim DSVentas As New VentasDS
            Dim columnas As Integer = clsTicket.prColumnasTicket
            Dim total As Double = 0

            If folioPago <> "" Then
                traeDatos("venPagosServiciosDet", "upCPagosServiciosDet", DSVentas.PagosServiciosDetDT, 1, "folioPago", folioPago)
            Else
                DSVentas.PagosServiciosDetDT.AddPagosServiciosDetDTRow("P000000001", clsConfiguracionGeneral.prCodigoSucursal, clsConfiguracionGeneral.prCodigoSucursal,
                                                                      clsConfiguracionGeneral.prCodigoCaja, 1, Now, "0000000000", "5500000000", "", "000000",
                                                                      100, 0, "", "", "", "00", 0, 0, 0, 0, 0, "")
            End If

            clsTicket.EncabezadoTicketGeneral(reimpresion, folioPago = "")
            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(clsTicket.centrarTexto(IIf(preaprobado, "***  PREAPROBADO  ***", "***  SERVICIOS ELECTRONICOS  ***")))
            clsTicket.AnadirLineaCabeza(" ")
            For Each drPago As VentasDS.PagosServiciosDetDTRow In DSVentas.PagosServiciosDetDT
                With drPago
                    clsTicket.AnadirLineaCabeza(clsTicket.alinearTextoDerecha(.fechaHoraTransaccion.ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", .fechaHoraTransaccion).ToUpper))
                    clsTicket.AnadirElemento("FOLIO: " & .folioPago.Trim)
                    clsTicket.AnadirElemento("REFERENCIA: " & .referencia.Trim)
                    If .confirmacion.Trim <> "" Then clsTicket.AnadirElemento("AUTORIZACION: " & .confirmacion.Trim)
                    total += .importe + .cargoXServicio + .IVACargoXServicio
                    clsTicket.AnadirElemento(clsTicket.alinearTextoDerecha("IMPORTE: " & Right(Space(10) & .importe.ToString("###,###,##0.00"), 10), columnas))
                    If .cargoXServicio > 0 Then
                        clsTicket.AnadirElemento(clsTicket.alinearTextoDerecha("COMISION: " & Right(Space(10) & (.cargoXServicio + .IVACargoXServicio).ToString("###,###,##0.00"), 10), columnas))
                    End If
                End With
            Next
            If dtCampos IsNot Nothing AndAlso dtCampos.Columns.Count > 0 Then
                For Each drCampo As DataRow In dtCampos.Rows
                    clsTicket.AnadirElemento(ModuloCatalogos.Ticket.cambiarCaracteres(drCampo(dtCampos.Columns.Count - 1).ToString))
                Next
            End If
            clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha("TOTAL:  " & Right(Space(10) & total.ToString("###,###,##0.00"), 10), columnas))
            clsTicket.AnadirTotal("Son: (" & clsTicket.ConLetra(total) & ")")
            If folioPago <> "" Then clsTicket.AnadirCodigoBarras(folioPago)
            clsTicket.ImprimirTicket()
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el ticket de servicios electrónicos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ticket de ingreso o retiro de efectivo. En la reimpresión el movimiento se lee de la base
    ''' de datos.
    ''' </summary>
    Public Sub TicketIngresoRetiroCaja(ByVal folioMovimiento As String, ByVal nombreUsuario As String, ByVal importe As Double,
                                       ByVal reimpresion As Boolean, ByVal abrirCajon As Boolean,
                                       ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral)
        Try
            Dim clsTicket As New ModuloCatalogos.Ticket(clsConfiguracionGeneral)
            Dim columnas As Integer = clsTicket.prColumnasTicket
            Dim tipoMovimiento As String = "I"
            Dim observaciones As String = ""
            Dim fecha As Date = Now

            If folioMovimiento <> "" Then
                Dim dtMovimiento As New DataTable
                traeDatos("venMovimientosCaja", "upCMovimientosCaja", dtMovimiento, 1, "folioMovimientoCaja", folioMovimiento,
                          "codigoSucursal", clsConfiguracionGeneral.prCodigoSucursal)
                If dtMovimiento.Rows.Count > 0 Then
                    With dtMovimiento.Rows(0)
                        tipoMovimiento = .Item("tipoMovimiento").ToString.Trim
                        observaciones = .Item("observaciones").ToString.Trim
                        fecha = CDate(.Item("fechaMovimiento"))
                        If reimpresion Then
                            importe = CDbl(.Item("importe"))
                            Dim usuario As New Torvavan.TI.CalleRo.UsuarioLogueado(lcnConexion, "torvavan")
                            If usuario.LoguearByID(.Item("codigoUsuario").ToString, 1) = "True" Then nombreUsuario = usuario.NombUsuario
                        End If
                    End With
                End If
            End If

            clsTicket.EncabezadoTicketGeneral(reimpresion, folioMovimiento = "")
            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(clsTicket.centrarTexto(IIf(tipoMovimiento = "E", "***  RETIRO DE CAJA  ***", "***  INGRESO A CAJA  ***")))
            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(clsTicket.alinearTextoDerecha(fecha.ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", fecha).ToUpper))
            clsTicket.AnadirLineaCabeza("FOLIO: " & folioMovimiento.Trim)
            clsTicket.AnadirLineaCabeza(ModuloCatalogos.Ticket.cambiarCaracteres("CAJERO: " & Left(nombreUsuario.Trim, columnas - 8)))
            If observaciones <> "" Then clsTicket.AnadirElemento(ModuloCatalogos.Ticket.cambiarCaracteres(Left(observaciones, columnas)))
            clsTicket.AnadirTotal(clsTicket.alinearTextoDerecha("IMPORTE: " & Right(Space(10) & importe.ToString("###,###,##0.00"), 10), columnas))
            clsTicket.AnadirTotal("Son: (" & clsTicket.ConLetra(importe) & ")")
            clsTicket.AnadirTotal(" ")
            clsTicket.AnadirTotal(clsTicket.centrarTexto("________________________"))
            clsTicket.AnadirTotal(clsTicket.centrarTexto("FIRMA"))
            If folioMovimiento <> "" Then clsTicket.AnadirCodigoBarras(folioMovimiento)
            clsTicket.ImprimirTicket()
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el ticket de movimiento de caja.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Imprime el comprobante (voucher) del pago con tarjeta, un renglón por elemento.
    ''' </summary>
    Public Sub imprimirVoucher(ByVal lineas() As String, ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral)
        Try
            Dim clsTicket As New ModuloCatalogos.Ticket(clsConfiguracionGeneral)
            For Each linea As String In lineas
                clsTicket.AnadirElemento(ModuloCatalogos.Ticket.cambiarCaracteres(linea.Trim))
            Next
            clsTicket.ImprimirTicket()
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el comprobante del pago con tarjeta.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ticket de la recarga de tiempo aire con la leyenda que da el proveedor.
    ''' </summary>
    Public Function imprimirTicketRecargaLDI(ByVal mensajeLegal As String, ByVal clsConfiguracionGeneral As ModuloCatalogos.ConfiguracionGeneral,
                                             ByVal referencia As String) As Boolean
        Try
            Dim clsTicket As New ModuloCatalogos.Ticket(clsConfiguracionGeneral)
            clsTicket.EncabezadoTicketGeneral(False, False)
            clsTicket.AnadirLineaCabeza(" ")
            clsTicket.AnadirLineaCabeza(clsTicket.centrarTexto("***  RECARGA TIEMPO AIRE  ***"))
            clsTicket.AnadirLineaCabeza(clsTicket.alinearTextoDerecha(Now.ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", Now).ToUpper))
            clsTicket.AnadirElemento("REFERENCIA: " & referencia)
            For Each linea As String In mensajeLegal.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
                clsTicket.AnadirElemento(ModuloCatalogos.Ticket.cambiarCaracteres(linea))
            Next
            clsTicket.ImprimirTicket()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

End Class
