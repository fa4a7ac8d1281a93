Imports System.Data.SqlClient
Imports Torvavan.ConexionSQL

''' <summary>
''' Las pantallas que importan ModuloVentas y ModuloCompras llaman Devoluciones a la de ventas;
''' la de compras se nombra completa (ModuloCompras.Devoluciones) y por eso va dentro del modulo.
''' </summary>
Public Module DevolucionesCompras

''' <summary>
''' Devoluciones de compra al proveedor (tablas comDevolucionesCab y comDevolucionesDet).
''' </summary>
Public Class Devoluciones
    Inherits ProyectoBase.ClaseBase

    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn, New DevolucionesDS.comDevolucionesCabDataTable)
        Try
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el objeto devoluciones.", ex)
        End Try
    End Sub

#Region "Grabar"
    ''' <summary>
    ''' Graba la cabecera de la devolucion
    ''' </summary>
    ''' <returns>Devuelve el folio grabado, o "" en caso de que algo salio mal</returns>
    Public Function GrabaDevolucionCab(ByVal folioDevolucion As String, ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal fechaDevolucion As Date, ByVal folioCompra As String, ByVal documento As String, ByVal subTotal As Double, ByVal importeOferta As Double, ByVal importeFinanciero As Double, ByVal importeIVA As Double, ByVal estatus As String, ByVal folioNota As String, ByVal importeBonificacion As Double) As String
        Try
            If afectarBD("comDevolucionesCab", "upIDevolucionesCab", "", 0, "folioDevolucion", folioDevolucion, "codigoSucursal", codigoSucursal,
                         "codigoProveedor", codigoProveedor, "fechaDevolucion", fechaDevolucion, "folioCompra", folioCompra, "documento", documento,
                         "subTotal", subTotal, "importeOferta", importeOferta, "importeFinanciero", importeFinanciero, "importeIVA", importeIVA,
                         "estatus", estatus, "folioNota", folioNota, "importeBonificacion", importeBonificacion) <= 0 Then
                Return ""
            End If
            Return folioDevolucion
        Catch ex As Exception
            Throw New Exception("Error al intentar grabar la devolucion de compra", ex)
        End Try
    End Function

    ''' <summary>
    ''' Graba un renglon del detalle de la devolucion
    ''' </summary>
    ''' <returns>Devuelve un falso en caso de que algo salio mal</returns>
    Public Function GrabaDevolucionDet(ByVal folioDevolucion As String, ByVal codigoSucursal As Integer, ByVal codigoProducto As Integer, ByVal renglon As Integer, ByVal codigoRelacionado As String, ByVal cantidad As Double, ByVal precioUnitario As Double, ByVal porcentajeOferta As Double, ByVal importeOferta As Double, ByVal porcentajeFinanciero As Double, ByVal importeFinanciero As Double, ByVal codigoTasaIVA As Integer, ByVal porcentajeTasaIVA As Double, ByVal importeTasaIVA As Double, ByVal importeUnitarioDevolver As Double, ByVal tipoIncidencia As String, ByVal importeBonificacion As Double) As Boolean
        Try
            Return afectarBD("comDevolucionesDet", "upIDevolucionesDet", "", 0, "folioDevolucion", folioDevolucion, "codigoSucursal", codigoSucursal,
                             "codigoProducto", codigoProducto, "renglon", renglon, "codigoRelacionado", codigoRelacionado, "cantidad", cantidad,
                             "precioUnitario", precioUnitario, "porcentajeOferta", porcentajeOferta, "importeOferta", importeOferta,
                             "porcentajeFinanciero", porcentajeFinanciero, "importeFinanciero", importeFinanciero, "codigoTasaIVA", codigoTasaIVA,
                             "porcentajeTasaIVA", porcentajeTasaIVA, "importeTasaIVA", importeTasaIVA, "importeUnitarioDevolver", importeUnitarioDevolver,
                             "tipoIncidencia", tipoIncidencia, "importeBonificacion", importeBonificacion) > 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Prepara el comando del stored indicado con los datos de un renglon de la compra;
    ''' quien llama lo ejecuta (ExecSPNonQuery) dentro de su transaccion
    ''' </summary>
    Public Sub ConfiguraComprasDet(ByVal folioCompra As String, ByVal codigoProducto As Integer, ByVal renglon As Integer, ByVal codigoRelacionado As String, ByVal cantidadCompra As Double, ByVal cantidadDevuelta As Double, ByVal cantidadPedida As Double, ByVal cantidadSurtida As Double, ByVal precioUnitario As Double, ByVal porcentajeOferta As Double, ByVal importeOferta As Double, ByVal porcentajeFinanciero As Double, ByVal importeFinanciero As Double, ByVal codigoTasaIVA As Integer, ByVal porcentajeTasaIVA As Double, ByVal importeTasaIVA As Double, ByVal opcion As Integer, ByVal storedProcedure As String)
        Try
            With lcnConexion.Command
                .CommandType = CommandType.StoredProcedure
                .CommandText = storedProcedure
                With .Parameters
                    .Clear()
                    .Add("@folioCompra", SqlDbType.Char, 10).Value = folioCompra
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@renglon", SqlDbType.Int).Value = renglon
                    .Add("@codigoRelacionado", SqlDbType.VarChar, 20).Value = codigoRelacionado
                    .Add("@cantidadCompra", SqlDbType.Float).Value = cantidadCompra
                    .Add("@cantidadDevuelta", SqlDbType.Float).Value = cantidadDevuelta
                    .Add("@cantidadPedida", SqlDbType.Float).Value = cantidadPedida
                    .Add("@cantidadSurtida", SqlDbType.Float).Value = cantidadSurtida
                    .Add("@precioUnitario", SqlDbType.Float).Value = precioUnitario
                    .Add("@porcentajeOferta", SqlDbType.Float).Value = porcentajeOferta
                    .Add("@importeOferta", SqlDbType.Float).Value = importeOferta
                    .Add("@porcentajeFinanciero", SqlDbType.Float).Value = porcentajeFinanciero
                    .Add("@importeFinanciero", SqlDbType.Float).Value = importeFinanciero
                    .Add("@codigoTasaIVA", SqlDbType.SmallInt).Value = codigoTasaIVA
                    .Add("@porcentajeTasaIVA", SqlDbType.Float).Value = porcentajeTasaIVA
                    .Add("@importeTasaIVA", SqlDbType.Float).Value = importeTasaIVA
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el stored del detalle de compras.", ex)
        End Try
    End Sub
#End Region

#Region "Traer Datos"
    ''' <summary>
    ''' Estado de la devolucion de una compra ("total" cuando ya se devolvio todo lo comprado),
    ''' en minusculas; "" si no hay datos o algo salio mal
    ''' </summary>
    Public Function EstadoDevolucion(ByVal codigoSucursal As Integer, ByVal folioCompra As String) As String
        Dim dt As New DataTable
        Try
            With lcnConexion.Command
                With .Parameters
                    .Clear()
                    .Add("@folioCompra", SqlDbType.Char, 10).Value = folioCompra
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@opcion", SqlDbType.Int).Value = 1
                End With
                .CommandText = "dbo.upCDevolucionesCompraEstado"
                .CommandType = CommandType.StoredProcedure
            End With
            lcnConexion.ExecSPQuery(dt, True)
            If dt.Rows.Count > 0 Then
                Return dt.Rows(0).Item(0).ToString.Trim.ToLower
            End If
        Catch ex As Exception
            Return ""
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Llena la tabla del reporte de devoluciones de compra con los mismos filtros del reporte de compras
    ''' </summary>
    Public Sub traeDatosReporteDevolucionesVista(ByVal codigoSucursal As Integer, ByVal codigoProveedor As Integer, ByVal fechaInicial As Date, ByVal fechaFinal As Date, ByVal folioDevolucion As String, ByVal agrupador1 As Integer, ByVal agrupador2 As Integer, ByVal agrupador3 As Integer, ByVal codigoDepartamento As Integer, ByVal gravaIVA As Integer, ByVal codigoproducto As Integer, ByVal seguimiento As Integer, ByVal tipoproducto As String, ByVal codigousuario As String, ByVal caducidad As Integer, ByVal opcion As Integer, ByRef DTReporteDevoluciones As DevolucionesDS.ReporteDevolucionesVistaDTDataTable)
        Try
            With lcnConexion
                With .Command
                    .CommandType = CommandType.StoredProcedure
                    .CommandText = "dbo.upCDevolucionesCompraReporte"
                    With .Parameters
                        .Clear()
                        .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                        .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                        .Add("@fechaInicio", SqlDbType.DateTime).Value = fechaInicial
                        .Add("@fechaFinal", SqlDbType.DateTime).Value = fechaFinal
                        .Add("@folioDevolucion", SqlDbType.Char, 10).Value = folioDevolucion
                        .Add("@agrupador1", SqlDbType.SmallInt).Value = agrupador1
                        .Add("@agrupador2", SqlDbType.SmallInt).Value = agrupador2
                        .Add("@agrupador3", SqlDbType.SmallInt).Value = agrupador3
                        .Add("@codigoDepartamento", SqlDbType.SmallInt).Value = codigoDepartamento
                        .Add("@gravaIVA", SqlDbType.SmallInt).Value = gravaIVA
                        .Add("@codigoProducto", SqlDbType.Int).Value = codigoproducto
                        .Add("@seguimiento", SqlDbType.SmallInt).Value = seguimiento
                        .Add("@tipoProducto", SqlDbType.VarChar, 3).Value = tipoproducto
                        .Add("@codigoUsuario", SqlDbType.VarChar, 5).Value = codigousuario
                        .Add("@caducidad", SqlDbType.SmallInt).Value = caducidad
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                End With
                .ExecSPQuery(DTReporteDevoluciones)
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos del reporte de devoluciones de compra.", ex)
        End Try
    End Sub
#End Region

End Class

End Module
