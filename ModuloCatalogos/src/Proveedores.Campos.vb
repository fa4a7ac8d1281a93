Imports ProyectoBase
Imports Torvavan.ConexionSQL

Partial Public Class Proveedores
    Inherits ClaseBase

#Region "Variables"
    Private ldtProvedoresListado As ProveedoresDS.ProveedoresListadoDTDataTable
    Private ldtComprasCreditoCab As ProveedoresDS.ComprasCreditoCabDTDataTable
    Private ldtComprasCreditoDet As ProveedoresDS.ComprasCreditoDetDTDataTable
    Private ldtComprasCreditoAbonos As ProveedoresDS.ComprasCreditoAbonosDTDataTable
    Private ldtNotasCredito As ProveedoresDS.NotasCreditoDTDataTable
    Private ldtPagos As ProveedoresDS.PagosDTDataTable
#End Region

#Region "Constructores"
    Public Sub New(ByVal cn As Conexion)
        Me.New(cn, 0)
    End Sub

    ''' <summary>
    ''' Sin tipo de consulta (0) se permiten tanto el listado como la consulta de un proveedor.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal tipoConsulta As uTipoConsulta)
        MyBase.New(cn, New ProveedoresDS.ProveedoresDTDataTable)
        Try
            muTipoConsulta = tipoConsulta
            ldtProvedoresListado = New ProveedoresDS.ProveedoresListadoDTDataTable
            ldtComprasCreditoCab = New ProveedoresDS.ComprasCreditoCabDTDataTable
            ldtComprasCreditoDet = New ProveedoresDS.ComprasCreditoDetDTDataTable
            ldtComprasCreditoAbonos = New ProveedoresDS.ComprasCreditoAbonosDTDataTable
            ldtNotasCredito = New ProveedoresDS.NotasCreditoDTDataTable
            ldtPagos = New ProveedoresDS.PagosDTDataTable
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la clase de proveedores", ex)
        End Try
    End Sub
#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Posición de cada columna de ProveedoresDT (prUnRegistro lee por posición); los nombres
    ''' repetidos son los que usan las pantallas para la misma columna.
    ''' </summary>
    Public Enum campo
        codigoProveedor = 0 : codigoSuperior = 0
        nombreProveedor = 1 : nombre = 1 : descripcion = 1 : razonSocial = 1 : nombreComercial = 1 : nombreComercialProveedor = 1
        aliasProveedor = 2
        RFC = 3 : rfcProveedor = 3
        fechaAlta = 4
        estatus = 5 : activo = 5 : estadoProveedor = 5
        tipoProveedor = 6 : idTipoProveedor = 6
        direccion = 7 : direccionProveedor = 7
        colonia = 8
        codigoPostal = 9
        ciudad = 10
        municipioDelegacion = 11
        estado = 12
        telefono = 13 : telefonos = 13
        observaciones = 14
        descuentoFinanciero = 15 : descuento = 15 : descuentoProveedor = 15
        nivelSurtimiento = 16
        diasCredito = 17
        saldo = 18 : impoteSaldoProveedores = 18
        importeNotasCredito = 19 : importeNotasCreditoProveedores = 19
    End Enum

    ''' <summary>
    ''' Opción de dbo.upCCxPConsultas.
    ''' </summary>
    Public Enum TraeDatosPagos
        lTraePagos = 1
    End Enum

    Public Enum RespuestaTraerDatos
        TodoOK = 0
        NoHayInformacion = 1
    End Enum
#End Region

End Class
