Imports ProyectoBase
Imports Torvavan.ConexionSQL

Partial Public Class Clientes
    Inherits ClaseBase

#Region "Variables"
    Private ldtClientesListado As ClientesDS.ClientesListadoDTDataTable
    Private ldtClientesInformacionCredito As ClientesDS.ClientesInformacionCreditoDTDataTable
    Private ldtClientesVentasCreditoCab As ClientesDS.VentasCreditoCabDTDataTable
    Private ldtClientesVentasCreditoDet As ClientesDS.VentasCreditoDetDTDataTable
    Private ldtPagos As ClientesDS.PagosDTDataTable
#End Region

#Region "Constructores"
    Public Sub New(ByVal cn As Conexion)
        Me.New(cn, 0)
    End Sub

    ''' <summary>
    ''' Sin tipo de consulta (0) se permiten tanto el listado como la consulta de un cliente.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal tipoConsulta As uTipoConsulta)
        MyBase.New(cn, New ClientesDS.ClientesDTDataTable)
        Try
            muTipoConsulta = tipoConsulta
            ldtClientesListado = New ClientesDS.ClientesListadoDTDataTable
            ldtClientesInformacionCredito = New ClientesDS.ClientesInformacionCreditoDTDataTable
            ldtClientesVentasCreditoCab = New ClientesDS.VentasCreditoCabDTDataTable
            ldtClientesVentasCreditoDet = New ClientesDS.VentasCreditoDetDTDataTable
            ldtPagos = New ClientesDS.PagosDTDataTable
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la clase de clientes", ex)
        End Try
    End Sub
#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Posición de cada columna de ClientesDT (prUnRegistro lee por posición); los nombres
    ''' repetidos son los que usan las pantallas para la misma columna.
    ''' </summary>
    Public Enum campo
        codigoCliente = 0 : idCliente = 0 : CodCliente = 0 : codigo = 0
        nombreCliente = 1 : nombre = 1 : NombreCompleto = 1 : cliente = 1 : nombreRazonSocial = 1 : concatenar = 1 : descripcion = 1
        aliasCliente = 2
        RFC = 3
        fechaAlta = 4
        estatus = 5
        tipoCliente = 6 : tipoVenta = 6 : permisoEspecial = 6
        direccion = 7 : direccionCliente = 7
        colonia = 8 : coloniaCliente = 8
        codigoPostal = 9 : codigoPostalCliente = 9
        ciudad = 10 : ciudadCliente = 10
        municipioDelegacion = 11 : municipio = 11
        estado = 12 : estadoCliente = 12 : estadoLugar = 12
        telefono = 13
        observaciones = 14
        mensaje = 15
        tipoPrecio = 16 : precio = 16 : preciosAVender = 16 : listaPrecios = 16 : Mop_ID = 16 : estadoPrecio = 16
        correoElectronico = 17
        codigoFormaPagoFacturaCredito = 18 : codigoFormaPago = 18 : metodoPagoFactura = 18 : codigoTarjeta = 18 : codigoMetodoPagoFactura = 18
    End Enum

    ''' <summary>
    ''' Posición de cada columna de ClientesInformacionCreditoDT (prInformacionCredito).
    ''' </summary>
    Public Enum credito
        codigoCliente = 0
        tipoPrecio = 1
        limiteCredito = 2
        diasCredito = 3
        descuentoGeneral = 4
        emitirContraVales = 5
        limitarCredito = 6
        suspendido = 7 : clienteBloqueado = 7 : Estado = 7 : Inhabilitado = 7
        porcentajeCopago = 8
        importeCopago = 9
        saldo = 10 : montoACredito = 10 : MontoDevuelto = 10
        saldoAFavor = 11 : DevolucionSaldo = 11
    End Enum

    ''' <summary>
    ''' Opción de dbo.upCCxCConsultas.
    ''' </summary>
    Public Enum TraeDatosPagos
        SaldosClientes = 1
    End Enum

    Public Enum RespuestaTraerDatos
        TodoOK = 0
        NoHayInformacion = 1
    End Enum

    ''' <summary>
    ''' Cliente que se carga al iniciar la venta: el público en general (código 1), el cliente de caja
    ''' con que factura el registro de facturas y en que la configuración lee y guarda la lista de precios.
    ''' </summary>
    Public Enum uOrdenamiento
        Ninguno = 1
    End Enum

    ''' <summary>
    ''' Filtro de código de FillDataListadoClientes: 0 son todos los clientes.
    ''' </summary>
    Public Enum Activo
        todos = 0
    End Enum

    ''' <summary>
    ''' Opción de dbo.upCClientes para FillDataListadoClientes: 2 es el listado completo.
    ''' </summary>
    Public Enum uOrden
        Todos = 2
    End Enum

    Public Enum Consulta As Integer
        Catalogo = 1
        Reporte = 2
    End Enum
#End Region

End Class
