''' <summary>
''' Códigos de la tabla de mensajes de cnfFrmMensajes (agregarMensajes), con los nombres con que las
''' pantallas los piden a mostrarMensaje.
''' </summary>
Friend Enum mensajes
    msgInserccion = 4
    msgGuardadoCorrecto = 5
    msgGuardarInsert = 36
    msgGuardar = 37
    msgCambioTicketsPartidaEnCurso = 48
    cjMensajeSuccessGuardar = 55
    cjMensajeErrorGuardar = 59
    CAMPOS_VACIOS = 95
    cjMEnsajeImpresora = 239
    msFormato242 = 242
    msFormato243 = 243
    msFormato244 = 244
    msFormato246 = 246
    msFormato259 = 259
End Enum

Friend Enum MENSAJE
    DevoluciondSinCantidad = 25
    NO_HAY_INFORMACION = 27
    DevolucionGuardadaConContraVale = 55
    ErrorGuardarDev = 59
    ingresoFaltaInformacion = 72
    faltaRazonMovimiento = 74
    operacionexitosa = 75
    CantidadMayorRecepcionada = 80
    ERROR_CRYSTAL = 98
    FECHA_INICIAL_INCORRECTA = 115
    FECHA_INICIAL_INCORRECTA_SERVIDOR = 116
    FECHA_FINAL_INCORRECTA_SERVIDOR = 117
    DevolucionCompraSinContraVale = 129
    SUPRIMIR_COTIZACION = 195
    COTIZACIONES_SUPRIMIDA = 196
    COMPRA_NO_DISPONIBLE = 200
    COTIZACIONES_NO_DISPONIBLE_BAJA = 201
    impresoraNoDisponible = 239
End Enum

Friend Enum EnumMensajes
    DevolucionVacia = 25
    NoExiste = 27
    textoInvalido = 39
    ProductosReintegrados = 79
    NoCompraExacta = 82
    nohayinformacion = 98
    TerminarListadoCab = 152
    cantidadSuperaExistencia = 190
    terminarListadoVacio = 241
    lotesRepetidos = 244
End Enum

Friend Module CodigosMensajes
    Friend Const msgClienteNoLegibleTicketVentasPendientes As Integer = 49
    Friend Const msgClienteEliminado As Integer = 50
End Module

Partial Class cnfFrmMensajes

    Friend Const mNoPuedoVerEC As Integer = 9
    Friend Const mNopuedeAbonarNegativos As Integer = 10
    Friend Const mensajePagoGuardado As Integer = 12
    Friend Const mensajeSaldoaFavorAplicado As Integer = 65
    Friend Const mPagoCancelado As Integer = 66
    Friend Const mCancelarPago As Integer = 121
    Friend Const mConfirmarSaldoaFavor As Integer = 153
    Friend Const mNoPuedeCancelarElPagoPorbackDate As Integer = 154

    Friend Enum titulosMensaje
        MovimientoGuardadoOK = 29
        NoSeCapturoCodigoProducto = 39
        CodigoProductoNoExiste = 40
        ErrorGrabacionJustificarnoCapturado = 74
        ConfirmarGuardarAjustes = 100
        NoVentaPiezaEnProductoGranel = 189
        ProductoCapturadovsExistenciaAlmacen = 191
        ErrorLoteCaducidadIncompleto = 251
    End Enum

    Friend Enum tiposMensaje
        ImportePagoEsMenorImporteVenta = 19
        OperacionSerealizo = 70
        SinImpresora = 239
    End Enum

    Friend Enum uSeleccionMensaje
        No_HayInformacion = 218
    End Enum

End Class
