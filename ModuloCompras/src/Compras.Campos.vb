Imports ProyectoBase
Imports Torvavan.ConexionSQL

Partial Public Class Compras
    Inherits ProyectoBase.ClaseBase

#Region "Definicion"
    Private ldtComprasDet As ComprasDS.ComprasDetDTDataTable
    Private ldtLabs As ModuloCatalogos.LaboratoriosDS.LaboratoriosGridDTDataTable
    Private lclsLaboratorios As ModuloCatalogos.Laboratorios
    'La nota de crédito por bonificación que acompaña a la compra
    Public pclsBonificacionesNC As BonificacionesNC

    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn, New ComprasDS.ComprasCabDTDataTable)
        Try
            ldtComprasDet = New ComprasDS.ComprasDetDTDataTable
            lclsLaboratorios = New ModuloCatalogos.Laboratorios(cn)
            pclsBonificacionesNC = New BonificacionesNC(cn)
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto compras.", ex)
        End Try
    End Sub
#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Posición de cada columna de ComprasCabDT; los nombres de la captura de compras (folio,
    ''' fecha, total, estado...) toman la columna que les toca en ese orden.
    ''' </summary>
    Public Enum campo
        folioCompra = 0
        codigoSucursal = 1
        codigoProveedor = 2
        documento = 3 : folio = 3
        fechaCompra = 4 : fecha = 4
        fechaDocumento = 5 : fechaRecepcion = 5
        folioPedido = 6
        folioRecepcion = 7
        subTotal = 8 : total = 8
        importeOferta = 9
        importeFinanciero = 10
        importeIVA = 11 : tasaIVA = 11
        estatus = 12 : estado = 12
        tipoCompra = 13 : tipoInventario = 13
        folioFactura = 14 : codigoSalida = 14
        nombreProveedor = 15 : codigoProveedorAdicional = 15
        descripcionLaboratorio = 16 : ubicacionUno = 16
        RFCProveedor = 17 : ubicacionDosCodigoSuperior = 17
        'La devolución de compra lo lleva como su estatus
        usuarioCreacion = 12
    End Enum
#End Region

End Class
