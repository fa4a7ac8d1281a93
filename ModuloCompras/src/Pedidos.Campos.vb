Imports ProyectoBase
Imports Torvavan.ConexionSQL

Partial Public Class Pedidos
    Inherits ProyectoBase.ClaseBase

#Region "Definicion"
    Private ldtPedidosDet As PedidosDS.PedidosDetDTDataTable
    Private ldtPrePedidosGrid As PedidosDS.PrePedidosGridDTDataTable

    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn, New PedidosDS.PedidosCabDTDataTable)
        Try
            ldtPedidosDet = New PedidosDS.PedidosDetDTDataTable
            ldtPrePedidosGrid = New PedidosDS.PrePedidosGridDTDataTable
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto pedidos.", ex)
        End Try
    End Sub
#End Region

#Region "Enumeraciones"
    ''' <summary>
    ''' Posición de cada columna de PedidosCabDT.
    ''' </summary>
    Public Enum campo
        folioPedido = 0 : folio = 0
        codigoSucursal = 1
        codigoProveedor = 2
        fechaPedido = 3
        fechaSurtido = 4
        estatus = 5 : cancelado = 5
        tipoPedido = 6
    End Enum
#End Region

End Class
