Imports System.Globalization
Imports ModuloCatalogos
Imports ModuloVentas
Imports ModuloVentas.ServiciosElectronicos
Imports Torvavan.ConexionSQL

''' <summary>
''' ServiciosElectronicos (011) contra los sustitutos de los proveedores que arranca build-and-test.sh
''' (stubs/ServiciosElectronicosSOAP y stubs/ServiciosElectronicosTCP) con los vendedores, productos y recibos
''' de sus almacenes. La configuración 1 se lee de la base y los datos de los proveedores se ponen en memoria.
''' </summary>
Public Class ServiciosElectronicosTests

    Private ReadOnly cn As New Conexion("127.0.0.1", "BDBelvoVioDesarrollo", "sa", "suplente")
    Private Shared ReadOnly azar As New Random

    Private Function Configuracion() As ConfiguracionGeneral
        Dim cnf As New ConfiguracionGeneral(cn)
        cnf.FillData(1)
        cnf.prTimeOut3VDigital = "30"
        cnf.prUsuarioDatalogic = "farmaciadl"
        cnf.prContrasenaDatalogic = "clavedl"
        cnf.prKeyDatalogic = "llavedl"
        cnf.prTimeOutDatalogic = 30
        cnf.prUrlDatalogic = "http://127.0.0.1:8101/wsUniversal/pxUniversal.asmx"
        cnf.prGrupoDatalogic = "1"
        cnf.prCadenaDatalogic = "1"
        cnf.prTiendaDatalogic = "1"
        cnf.prCodigoCaja = 1
        Return cnf
    End Function

    ''' <summary>
    ''' Una recarga de 3V Digital autorizada trae sus folios y queda cobrada del saldo que reporta Saldo.
    ''' </summary>
    <Fact>
    Public Sub RecargaAutorizadaQuedaCobradaDelSaldoDelVendedor()
        Dim servicios As New ServiciosElectronicos(cn, Configuracion())
        Dim mensaje As String = "", conError As Boolean = True, folioVenta As String = "", folioCarrier As String = "", fecha As Date
        servicios.consultarSaldoServyTAE(True, "farmacia3v", "clave3v", mensaje, conError, "", folioVenta, folioCarrier, fecha)
        Assert.False(conError, mensaje)
        Dim saldo As Decimal = Decimal.Parse(mensaje, CultureInfo.InvariantCulture)

        servicios.SolicitudServyTAE(True, "farmacia3v", "clave3v", "1", 100, "5512345678", "R" & azar.Next, "", mensaje, conError, folioVenta, folioCarrier, fecha)
        Assert.False(conError, mensaje)
        Assert.NotEqual("0", folioVenta)
        Assert.NotEqual("0", folioCarrier)

        servicios.consultarSaldoServyTAE(True, "farmacia3v", "clave3v", mensaje, conError, "", folioVenta, folioCarrier, fecha)
        Assert.Equal(saldo - 100, Decimal.Parse(mensaje, CultureInfo.InvariantCulture))
    End Sub

    ''' <summary>
    ''' El pago de un recibo de Datalogic lleva los campos de su consulta y se autoriza; el recibo queda pagado
    ''' (un segundo pago se rechaza sin reverso) hasta que el reverso del pago lo deshace.
    ''' </summary>
    <Fact>
    Public Sub PagoDatalogicDespuesDeSuConsulta()
        Dim servicios As New ServiciosElectronicos(cn, Configuracion())
        Dim transaccion As Integer = azar.Next(1, 999999999)
        Dim autorizacion As String = "", leyenda As String = "", codigo As Integer, mensaje As String = "", campos() As WSDatalogic.cCampo = Nothing

        Assert.True(servicios.fnDataLogic_ObtieneRespuesta(7, "DLCFE", "012345678901", 0, Today, transaccion, TipoServicio.PagoServicio,
                                                           OperacionDatalogic.Consulta, autorizacion, leyenda, codigo, mensaje, campos, True))
        Assert.Equal("345.50", servicios.prDtCamposRespuesta.Select("campo = 'MONTO'")(0)("valor"))
        Assert.Equal("012345678901", servicios.prDtCamposRespuesta.Select("campo = 'REFERENCIA'")(0)("valor"))

        Assert.True(servicios.fnDataLogic_ObtieneRespuesta(7, "DLCFE", "012345678901", 345.5D, Today, transaccion, TipoServicio.PagoServicio,
                                                           OperacionDatalogic.Pago, autorizacion, leyenda, codigo, mensaje, campos, False), mensaje)
        Assert.NotEqual("", autorizacion)
        Assert.Contains(campos, Function(c) c.sCampo = "AUTORIZACION" AndAlso CStr(c.sValor) = autorizacion)

        Assert.False(servicios.fnDataLogic_ObtieneRespuesta(7, "DLCFE", "012345678901", 345.5D, Today, transaccion + 1, TipoServicio.PagoServicio,
                                                            OperacionDatalogic.Pago, autorizacion, leyenda, codigo, mensaje, campos, False))
        Assert.Equal(88, codigo)
        Assert.False(servicios.prReverso)

        servicios.prTransaccion = transaccion.ToString
        servicios.fnReversoDataLogic()
        Assert.Equal(0, servicios.prCodigoRespuesta)
        Assert.Equal("REVERSA APLICADA", servicios.prDescripcionRespuesta)
    End Sub

    ''' <summary>
    ''' Una recarga a un número mal escrito se rechaza con el código del proveedor y sin reverso; la que recibe
    ''' el código 8 (el emisor no contestó) se reversa sola y el proveedor la deshace.
    ''' </summary>
    <Fact>
    Public Sub RecargaRechazadaYReversoTrasElCodigo8()
        Dim cnf As ConfiguracionGeneral = Configuracion()
        Dim autorizacion As String = "", leyenda As String = "", codigo As Integer, mensaje As String = "", campos() As WSDatalogic.cCampo = Nothing

        Dim rechazada As New ServiciosElectronicos(cn, cnf)
        Assert.False(rechazada.fnDataLogic_ObtieneRespuesta(7, "DLTEL100", "551234567", 100D, Today, azar.Next(1, 999999999), TipoServicio.TAE,
                                                            OperacionDatalogic.Recarga, autorizacion, leyenda, codigo, mensaje, campos))
        Assert.Equal(14, codigo)
        Assert.Equal("NUMERO TELEFONICO INVALIDO", mensaje)
        Assert.False(rechazada.prReverso)

        Dim pendiente As New ServiciosElectronicos(cn, cnf)
        Assert.False(pendiente.fnDataLogic_ObtieneRespuesta(7, "DLIUS100", "5512345678", 100D, Today, azar.Next(1, 999999999), TipoServicio.TAE,
                                                            OperacionDatalogic.Recarga, autorizacion, leyenda, codigo, mensaje, campos))
        Assert.Equal(8, codigo)
        Assert.True(pendiente.prReverso)
        Dim limite As Date = Now.AddSeconds(30)
        While pendiente.prDescripcionRespuesta <> "REVERSA APLICADA" AndAlso Now < limite
            Threading.Thread.Sleep(100)
        End While
        Assert.Equal("REVERSA APLICADA", pendiente.prDescripcionRespuesta)
        Assert.Equal(0, pendiente.prCodigoRespuesta)
    End Sub

    ''' <summary>
    ''' El cobro con tarjeta de una venta por LDI (127.0.0.1:3700) se aprueba con su autorización y su comprobante;
    ''' con una afiliación que LDI no tiene se rechaza y el motivo llega en el mensaje de respuesta.
    ''' </summary>
    <Fact>
    Public Sub CobroConTarjetaPorLDI()
        Dim servicios As New ServiciosElectronicos(cn, Configuracion())
        Dim peticion As String = "", respuesta As String = ""
        servicios.LDI_SolicitarAutorizacion("127.0.0.1", 3700, "FARMACIA", "1", "1", LDI_trxType.LDI_SVA_TRX, LDI_Telefonicas_TrxSubType.LDI_SVA_TRX, 123.45,
                                            "V000000123", "10002", peticion, respuesta, "", "Referencia Emisor", "", "", "", "1", 40, False)
        Assert.Equal("0", servicios.LDI_ObtieneRespuesta(respuesta, LDI_FieldsID.PROD_User5))
        Assert.NotEqual("", servicios.LDI_ObtieneRespuesta(respuesta, LDI_FieldsID.AuthCode))
        Assert.Contains("IMPORTE@dd $123.45", servicios.LDI_ObtieneRespuesta(respuesta, LDI_FieldsID.ReceiptData))

        servicios.LDI_SolicitarAutorizacion("127.0.0.1", 3700, "FARMACIA", "1", "1", LDI_trxType.LDI_SVA_TRX, LDI_Telefonicas_TrxSubType.LDI_SVA_TRX, 123.45,
                                            "V000000124", "10002", peticion, respuesta, "", "Referencia Emisor", "", "", "", "9", 40, False)
        Assert.Equal("3", servicios.LDI_ObtieneRespuesta(respuesta, LDI_FieldsID.PROD_User5))
        Assert.Equal("AFILIACION NO REGISTRADA", servicios.LDI_ObtieneRespuesta(respuesta, LDI_FieldsID.RespMsg))
    End Sub

    ''' <summary>
    ''' Un pago de servicio por PagaTodo se cobra del saldo del agente; el recibo pagado no se vuelve a cobrar hasta que
    ''' el reverso del pago lo deshace (y devuelve el saldo).
    ''' </summary>
    <Fact>
    Public Sub PagoPagaTodoYSuReverso()
        Dim servicios As New ServiciosElectronicos(cn, Configuracion())
        Dim confirmacion As String = "", secuencia As String = "", secuenciaPT As String = "", factura As String = "", codigo As String = ""
        Dim obligatorio As String = "", promocion As String = "", saldo As Double, saldoOtraVez As Double, esNip As Boolean, folioNip As String = "", mensaje As String = ""
        Dim ticket As Integer = azar.Next(10000000, 99999999)

        Assert.True(servicios.SolicitudPagatodo(UTipoServicio_PT.PagoEmpresas, UTipoTransaccionPagaTodo.Venta, 1, 1, "PTCFE", "012345678903", 275, "P" & ticket, "",
                                                Now, 0, 0, "30099", "0001", "cajero", confirmacion, secuencia, secuenciaPT, factura, codigo, obligatorio,
                                                promocion, saldo, esNip, folioNip, mensaje), mensaje)
        Assert.NotEqual("", confirmacion)
        Assert.False(servicios.SolicitudPagatodo(UTipoServicio_PT.PagoEmpresas, UTipoTransaccionPagaTodo.Venta, 1, 1, "PTCFE", "012345678903", 275, "P" & (ticket + 1), "",
                                                 Now, 0, 0, "30099", "0001", "cajero", confirmacion, secuencia, secuenciaPT, factura, codigo, obligatorio,
                                                 promocion, saldoOtraVez, esNip, folioNip, mensaje))
        Assert.Equal("EL RECIBO YA FUE PAGADO", mensaje)

        Assert.True(servicios.SolicitudPagatodoReversoPagoServicios(1, 1, "PTCFE", "012345678903", 275, "P" & ticket, "", Now, 0, 0, confirmacion, secuencia,
                                                                    secuenciaPT, factura, codigo, obligatorio, promocion, saldo, esNip, folioNip, mensaje), mensaje)
        Assert.True(servicios.SolicitudPagatodo(UTipoServicio_PT.PagoEmpresas, UTipoTransaccionPagaTodo.Venta, 1, 1, "PTCFE", "012345678903", 275, "P" & (ticket + 2), "",
                                                Now, 0, 0, "30099", "0001", "cajero", confirmacion, secuencia, secuenciaPT, factura, codigo, obligatorio,
                                                promocion, saldoOtraVez, esNip, folioNip, mensaje), mensaje)
        Assert.Equal(saldo, saldoOtraVez)
        Assert.True(servicios.SolicitudPagatodoReversoPagoServicios(1, 1, "PTCFE", "012345678903", 275, "P" & (ticket + 2), "", Now, 0, 0, confirmacion, secuencia,
                                                                    secuenciaPT, factura, codigo, obligatorio, promocion, saldo, esNip, folioNip, mensaje), mensaje)
    End Sub

    ''' <summary>
    ''' Un envío de dinero por Prepago se confirma con su folio y la consulta del remitente responde ese envío; un
    ''' remitente sin envíos recibe el rechazo del proveedor.
    ''' </summary>
    <Fact>
    Public Sub RemesaYSuConsulta()
        Dim servicios As New ServiciosElectronicos(cn, Configuracion())
        Dim remitente As String = "55" & azar.Next(10000000, 99999999)
        Dim compra As New SOLICITAPONIPIN With {.PuntoVenta = "farmaciapp", .Password = "clavepp", .Producto = "PONI200", .RequestMobile = "0",
                                                .SenderMobile = remitente, .FolioCaja = "1", .Fecha = Now.ToString}
        Dim envio As RESPUESTA = Lee(servicios.solicitudRemesas(compra))
        Assert.Equal("00", envio.Confirmacion)

        Dim consulta As New CONSULTARPONIPIN With {.puntoVenta = "farmaciapp", .password = "clavepp", .producto = "PONI200", .senderMobile = remitente, .folioCaja = "1"}
        Dim estado As RESPUESTA = Lee(servicios.consultarTransaccionPONI(consulta))
        Assert.Equal("00", estado.Confirmacion)
        Assert.Equal(envio.Folio, estado.Folio)

        consulta.senderMobile = "5500000000"
        Assert.Equal("25", Lee(servicios.consultarTransaccionPONI(consulta)).Confirmacion)
    End Sub

    Private Function Lee(ByVal respuesta As String) As RESPUESTA
        Return CType(New Xml.Serialization.XmlSerializer(GetType(RESPUESTA)).Deserialize(New IO.StringReader(respuesta)), RESPUESTA)
    End Function

    ''' <summary>
    ''' El último campo de la respuesta de LDI (el ticket, que LDI devuelve detrás del comprobante del cobro con
    ''' tarjeta) llega completo y sin caracteres de relleno detrás.
    ''' </summary>
    <Fact>
    Public Sub ElUltimoCampoDeLaRespuestaDeLDILlegaSinRelleno()
        Dim servicios As New ServiciosElectronicos(cn, Configuracion())
        Dim peticion As String = "", respuesta As String = ""
        servicios.LDI_SolicitarAutorizacion("127.0.0.1", 3700, "FARMACIA", "1", "1", LDI_trxType.LDI_SVA_TRX, LDI_Telefonicas_TrxSubType.LDI_SVA_TRX, 80,
                                            "V000000125", "10002", peticion, respuesta, "", "Referencia Emisor", "", "", "", "1", 40, False)
        Assert.Equal("0", servicios.LDI_ObtieneRespuesta(respuesta, LDI_FieldsID.PROD_User5))
        Assert.EndsWith("FIRMA ____________________", servicios.LDI_ObtieneRespuesta(respuesta, LDI_FieldsID.ReceiptData))
        Assert.Equal("125", servicios.LDI_ObtieneRespuesta(respuesta, LDI_FieldsID.TicketFieldId))
    End Sub

End Class
