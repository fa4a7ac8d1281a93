Imports System.Data.SqlClient
Imports ProyectoBase
Imports Torvavan.ConexionSQL

''' <summary>
''' Configuraciones del sistema que no son de la sucursal: los foliadores, las imágenes de
''' publicidad y los mensajes del banner.
''' </summary>
Public Class ConfiguracionesEspeciales
    Inherits ClaseBase

    Public Sub New(ByVal cn As Conexion)
        MyBase.New(cn)
    End Sub

#Region "Enumeraciones"
    ''' <summary>
    ''' Código de cada foliador en la tabla de folios (dbo.upCFolios / dbo.upMFolios). Pedidos es
    ''' el 19 y PagoElectronicoServicios el 29, como los usan las pantallas por número.
    ''' </summary>
    ' Inventarios es el 1: con ese número piden el folio de sus movimientos de inventario las
    ' compras y el inventario individual
    Public Enum Foliadores As Short
        Inventarios = 1
        Ventas = 2
        Inventario = 3
        invTomaInventario = 4
        cjDevoluciones = 5
        Cotizaciones = 6
        PagosDeClientes = 7
        PagoAProveedores = 8
        PagoServiciosEx = 9
        MovimientosLote = 10
        Movimientos = 11 : Movimientos_de_inventario = 11
        InventariosMovimientos = 12
        DevolucionesCompras = 13
        FolioBonificacionNotaCredito = 14
        Ajustes = 15 : Ajustes_de_Inventario = 15
        movimientosCaja = 16
        Recargas = 17
        foliosTelefonoFacturar = 18
        Pedidos = 19
        PagoElectronicoServicios = 29
    End Enum
#End Region

#Region "Publicidad"
    ''' <summary>
    ''' Llena la tabla con los nombres de las imágenes de publicidad (columna nombreFoto).
    ''' </summary>
    Public Function fillDataNombreImagenes(ByRef dtNombreImagenes As DataTable) As Boolean
        Try
            traeDatos("cnfFotosPublicidad", "upCFotosPublicidad", dtNombreImagenes, 3)
            Return dtNombreImagenes.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer el nombre de las imagenes", ex)
        End Try
    End Function

    ''' <summary>
    ''' Llena la tabla con la imagen (columna foto) de nombre nombreFoto.
    ''' </summary>
    Public Function TraeFotosPublicidad(ByVal nombreFoto As String, ByVal opcion As Integer, ByRef dtFotos As DataTable) As Boolean
        Try
            dtFotos = New DataTable
            traeDatos("cnfFotosPublicidad", "upCFotosPublicidad", dtFotos, opcion, "nombreFoto", nombreFoto)
            Return dtFotos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer la imagen de publicidad", ex)
        End Try
    End Function

    ''' <summary>
    ''' Llena la tabla con los mensajes del banner (el texto en la primera columna).
    ''' </summary>
    Public Function TraeMensajes(ByRef dtMensajes As DataTable) As Boolean
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCMensajesBanner"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
            End With
            lcnConexion.ExecSPQuery(dtMensajes)
            Return dtMensajes.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los mensajes del banner.", ex)
        End Try
    End Function
#End Region

End Class
