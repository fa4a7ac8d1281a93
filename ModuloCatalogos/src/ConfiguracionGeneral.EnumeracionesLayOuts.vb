' Saves supplier layout settings to the database, with one method per layout kind. Each method
' takes a typed DataTable from ConfiguracionGeneralDS and an option number. Every Guardar method
' works the same way: it points the shared lcnConexion command at its own stored procedure, then
' for each row rebuilds the parameter list and runs the procedure once, so N rows mean N calls.
' The command belongs to the connection and is shared, so each method sets CommandText and
' CommandType before its loop instead of relying on what an earlier call left there. Results come
' back as a Boolean, not an exception.
Imports Torvavan.ConexionSQL
Imports ProyectoBase
Imports System.Data.SqlClient.SqlConnection
Imports System.Data.SqlClient


Partial Public Class ConfiguracionGeneral
    Inherits ClaseBase

#Region "Enumeraciones"
    ''' <summary>
    ''' Option codes 1 to 3. The declaration order does not follow the numeric order, so go by the
    ''' assigned value, not the position.
    ''' </summary>
    Private Enum tipoOpcion
        unRegistroPorCodigo = 2
        todosRegistros = 1
        catidadProductos = 3
    End Enum
    ''' <summary>
    ''' Reporte and Configuracion both carry 2, so once either is sent as an Integer the two cannot
    ''' be told apart.
    ''' </summary>
    Friend Enum Consulta As Integer
        Catalogo = 1
        Reporte = 2
        Configuracion = 2
    End Enum
    ''' <summary>
    ''' Public payment-form codes 1 to 4. Other classes can depend on these exact numbers, so give a
    ''' new member a new value rather than renumbering existing ones.
    ''' </summary>
    Public Enum FormasDePago
        EfectivoPesos = 1
        TarjetaCredito = 2
        TarjetaDebito = 3
        CreditoTienda = 4
    End Enum
#End Region
#Region "Funciones para el guardado de tablas generales"
    ''' <summary>
    ''' Writes price-change layout rows through dbo.upILayOutsProveedoresCambioPrecios and sends the
    ''' same opcion with every row. Returns True when every row has run, which includes an empty
    ''' table where the procedure is never called. Returns False at the first failure; the remaining
    ''' rows are then skipped, and rows already executed are not undone here.
    ''' </summary>
    Public Function GuardarLayOutCambioPrecios(ByVal opcion As Integer, ByVal DT As ConfiguracionGeneralDS.LayOutCambioPreciosDTDataTable) As Boolean
        Dim elRenglon As ConfiguracionGeneralDS.LayOutCambioPreciosDTRow
        Try

            ' The command belongs to the shared connection, so this save overwrites its text, type
            ' and parameters and leaves them that way afterwards.
            With lcnConexion.Command

                .CommandText = "dbo.upILayOutsProveedoresCambioPrecios"
                .CommandType = CommandType.StoredProcedure


                ' Example: a table of three rows produces three separate procedure calls, each
                ' with its own row values and the same opcion.
                For Each elRenglon In DT
                    ' Clearing on each pass is required because the previous row's parameters are
                    ' still attached; without it, each row would add a second copy of every
                    ' parameter name.
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@codigoProveedor", SqlDbType.Int).Value = elRenglon.codigoProveedor
                        .Add("@rutaArchivo", SqlDbType.VarChar, 150).Value = elRenglon.rutaArchivo
                        .Add("@directorioFTP", SqlDbType.VarChar, 100).Value = elRenglon.directorioFTP
                        .Add("@usuarioFTP", SqlDbType.VarChar, 30).Value = elRenglon.usuarioFTP
                        .Add("@passwordFTP", SqlDbType.VarChar, 30).Value = elRenglon.passwordFTP
                        ' The datosN columns map by position to named procedure parameters, and
                        ' the mapping differs per layout. Here datos1 is the related code, while
                        ' in GuardarLayOutOfertasPedidos it is the supplier zone.
                        .Add("@codigoRelacionado", SqlDbType.VarChar, 7).Value = elRenglon.datos1
                        .Add("@descripcionProducto", SqlDbType.VarChar, 7).Value = elRenglon.datos2
                        .Add("@precioPublico", SqlDbType.VarChar, 7).Value = elRenglon.datos3
                        ' This layout has no farmacia price column of its own, so this parameter
                        ' is always sent as an empty string.
                        .Add("@precioFarmacia", SqlDbType.VarChar, 7).Value = ""

                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                    ' Runs the procedure with the parameters just built. An error here, or reading
                    ' a null column from the typed row above, jumps to the Catch.
                    lcnConexion.ExecSPNonQuery()
                Next

            End With
            Return True
        Catch ex As Exception
            ' The exception is dropped, so callers see only False and must check the return value
            ' to learn that the save stopped part way.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same flow as GuardarLayOutCambioPrecios, against dbo.upILayOutsProveedoresPreciosPedidos. It
    ''' sends five positional columns, datos1 to datos5, instead of three, and a real precioFarmacia
    ''' value.
    ''' </summary>
    Public Function GuardarLayOutPreciosPedidos(ByVal opcion As Integer, ByVal DT As ConfiguracionGeneralDS.LayOutPreciosPedidosDTDataTable) As Boolean
        Dim elRenglon As ConfiguracionGeneralDS.LayOutPreciosPedidosDTRow
        Try

            With lcnConexion.Command

                .CommandText = "dbo.upILayOutsProveedoresPreciosPedidos"
                .CommandType = CommandType.StoredProcedure


                For Each elRenglon In DT
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@codigoProveedor", SqlDbType.Int).Value = elRenglon.codigoProveedor
                        .Add("@rutaArchivo", SqlDbType.VarChar, 150).Value = elRenglon.rutaArchivo
                        .Add("@directorioFTP", SqlDbType.VarChar, 100).Value = elRenglon.directorioFTP
                        .Add("@usuarioFTP", SqlDbType.VarChar, 30).Value = elRenglon.usuarioFTP
                        .Add("@passwordFTP", SqlDbType.VarChar, 30).Value = elRenglon.passwordFTP
                        .Add("@codigoRelacionado", SqlDbType.VarChar, 7).Value = elRenglon.datos1
                        .Add("@descripcionProducto", SqlDbType.VarChar, 7).Value = elRenglon.datos2
                        ' Here datos3 carries the farmacia price, while in the price-change layout
                        ' datos3 is the public price.
                        .Add("@precioFarmacia", SqlDbType.VarChar, 7).Value = elRenglon.datos3
                        .Add("@descuentoFinanciero", SqlDbType.VarChar, 7).Value = elRenglon.datos4
                        .Add("@antibiotico", SqlDbType.VarChar, 7).Value = elRenglon.datos5
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                    lcnConexion.ExecSPNonQuery()
                Next

            End With
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Saves the offer layout through dbo.upILayOutsProveedoresPreciosOfertas. Besides the FTP
    ''' settings, it sends an integer validity in days and nine positional columns.
    ''' </summary>
    Public Function GuardarLayOutOfertasPedidos(ByVal opcion As Integer, ByVal DT As ConfiguracionGeneralDS.LayOutPreciosOfertasDTDataTable) As Boolean
        Dim elRenglon As ConfiguracionGeneralDS.LayOutPreciosOfertasDTRow
        Try

            With lcnConexion.Command

                .CommandText = "dbo.upILayOutsProveedoresPreciosOfertas"
                .CommandType = CommandType.StoredProcedure


                For Each elRenglon In DT
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@codigoProveedor", SqlDbType.Int).Value = elRenglon.codigoProveedor
                        .Add("@rutaArchivo", SqlDbType.VarChar, 150).Value = elRenglon.rutaArchivo
                        .Add("@directorioFTP", SqlDbType.VarChar, 100).Value = elRenglon.directorioFTP
                        .Add("@usuarioFTP", SqlDbType.VarChar, 30).Value = elRenglon.usuarioFTP
                        .Add("@passwordFTP", SqlDbType.VarChar, 30).Value = elRenglon.passwordFTP
                        ' Unlike the datosN values, this goes as SqlDbType.Int, so the typed row
                        ' must hold a number.
                        .Add("@diasVigenciaOfertas", SqlDbType.Int).Value = elRenglon.diasVigenciaOfertas
                        ' In the offer layout every column is shifted by one: datos1 is the zone,
                        ' so the related code moves to datos2.
                        .Add("@zonaProveedor", SqlDbType.VarChar, 7).Value = elRenglon.datos1
                        .Add("@codigoRelacionado", SqlDbType.VarChar, 7).Value = elRenglon.datos2
                        .Add("@descripcionProducto", SqlDbType.VarChar, 7).Value = elRenglon.datos3
                        .Add("@precioFarmacia", SqlDbType.VarChar, 7).Value = elRenglon.datos4
                        .Add("@descuentoOferta", SqlDbType.VarChar, 7).Value = elRenglon.datos5
                        .Add("@piezasConCargo", SqlDbType.VarChar, 7).Value = elRenglon.datos6
                        .Add("@piezasSinCargo", SqlDbType.VarChar, 7).Value = elRenglon.datos7
                        .Add("@descuentoFinanciero", SqlDbType.VarChar, 7).Value = elRenglon.datos8
                        .Add("@antibiotico", SqlDbType.VarChar, 7).Value = elRenglon.datos9
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                    lcnConexion.ExecSPNonQuery()
                Next

            End With
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Saves the invoice layout through dbo.upILayOutsProveedoresFacturas, with eleven positional
    ''' columns from factura to folioPedido. The loop, return values and error handling match the
    ''' other Guardar methods.
    ''' </summary>
    Public Function GuardarLayOutFacturas(ByVal opcion As Integer, ByVal DT As ConfiguracionGeneralDS.LayOutFacturasDTDataTable) As Boolean
        Dim elRenglon As ConfiguracionGeneralDS.LayOutFacturasDTRow
        Try

            With lcnConexion.Command

                .CommandText = "dbo.upILayOutsProveedoresFacturas"
                .CommandType = CommandType.StoredProcedure


                For Each elRenglon In DT
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@codigoProveedor", SqlDbType.Int).Value = elRenglon.codigoProveedor
                        .Add("@rutaArchivo", SqlDbType.VarChar, 150).Value = elRenglon.rutaArchivo
                        .Add("@directorioFTP", SqlDbType.VarChar, 100).Value = elRenglon.directorioFTP
                        .Add("@usuarioFTP", SqlDbType.VarChar, 30).Value = elRenglon.usuarioFTP
                        .Add("@passwordFTP", SqlDbType.VarChar, 30).Value = elRenglon.passwordFTP
                        ' Each datosN value is sent as VarChar with size 7, the same declared size
                        ' used for the positional columns of every layout in this file.
                        .Add("@factura", SqlDbType.VarChar, 7).Value = elRenglon.datos1
                        .Add("@sucursal", SqlDbType.VarChar, 7).Value = elRenglon.datos2
                        .Add("@fechaFactura", SqlDbType.VarChar, 7).Value = elRenglon.datos3
                        .Add("@codigoRelacionado", SqlDbType.VarChar, 7).Value = elRenglon.datos4
                        .Add("@precioFarmacia", SqlDbType.VarChar, 7).Value = elRenglon.datos5
                        .Add("@piezasConCargo", SqlDbType.VarChar, 7).Value = elRenglon.datos6
                        .Add("@piezasSinCargo", SqlDbType.VarChar, 7).Value = elRenglon.datos7
                        .Add("@tasaIVA", SqlDbType.VarChar, 7).Value = elRenglon.datos8
                        .Add("@descuentoOferta", SqlDbType.VarChar, 7).Value = elRenglon.datos9
                        .Add("@descuentoFinanciero", SqlDbType.VarChar, 7).Value = elRenglon.datos10
                        .Add("@folioPedido", SqlDbType.VarChar, 7).Value = elRenglon.datos11
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                    lcnConexion.ExecSPNonQuery()
                Next

            End With
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Saves the catalog layout through dbo.upILayOutsProveedoresCatalogo, with seven positional
    ''' columns covering the IVA flag, both prices, tracking and expiry.
    ''' </summary>
    Public Function GuardarLayOutCatalogo(ByVal opcion As Integer, ByVal DT As ConfiguracionGeneralDS.LayOutCatalogoDTDataTable) As Boolean
        Dim elRenglon As ConfiguracionGeneralDS.LayOutCatalogoDTRow
        Try

            With lcnConexion.Command

                .CommandText = "dbo.upILayOutsProveedoresCatalogo"
                .CommandType = CommandType.StoredProcedure


                For Each elRenglon In DT
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@codigoProveedor", SqlDbType.Int).Value = elRenglon.codigoProveedor
                        .Add("@rutaArchivo", SqlDbType.VarChar, 150).Value = elRenglon.rutaArchivo
                        .Add("@directorioFTP", SqlDbType.VarChar, 100).Value = elRenglon.directorioFTP
                        .Add("@usuarioFTP", SqlDbType.VarChar, 30).Value = elRenglon.usuarioFTP
                        .Add("@passwordFTP", SqlDbType.VarChar, 30).Value = elRenglon.passwordFTP
                        .Add("@codigoRelacionado", SqlDbType.VarChar, 7).Value = elRenglon.datos1
                        .Add("@descripcionProducto", SqlDbType.VarChar, 7).Value = elRenglon.datos2
                        ' In this layout datos3 is the IVA column, and both prices come after it,
                        ' in datos4 and datos5.
                        .Add("@aplicaIVA", SqlDbType.VarChar, 7).Value = elRenglon.datos3
                        .Add("@precioFarmacia", SqlDbType.VarChar, 7).Value = elRenglon.datos4
                        .Add("@precioPublico", SqlDbType.VarChar, 7).Value = elRenglon.datos5
                        .Add("@seguimiento", SqlDbType.VarChar, 7).Value = elRenglon.datos6
                        .Add("@caducidad", SqlDbType.VarChar, 7).Value = elRenglon.datos7
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                    lcnConexion.ExecSPNonQuery()
                Next

            End With
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Saves the bonus and credit-note layout through dbo.upILayOutsProveedoresBonificacionNC, with
    ''' four positional columns.
    ''' </summary>
    Public Function GuardarLayOutBonificacionNC(ByVal opcion As Integer, ByVal DT As ConfiguracionGeneralDS.LayOutBonificacionNCDTDataTable) As Boolean
        Dim elRenglon As ConfiguracionGeneralDS.LayOutBonificacionNCDTRow
        Try

            With lcnConexion.Command

                .CommandText = "dbo.upILayOutsProveedoresBonificacionNC"
                .CommandType = CommandType.StoredProcedure


                For Each elRenglon In DT
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@codigoProveedor", SqlDbType.Int).Value = elRenglon.codigoProveedor
                        .Add("@rutaArchivo", SqlDbType.VarChar, 150).Value = elRenglon.rutaArchivo
                        .Add("@directorioFTP", SqlDbType.VarChar, 100).Value = elRenglon.directorioFTP
                        .Add("@usuarioFTP", SqlDbType.VarChar, 30).Value = elRenglon.usuarioFTP
                        .Add("@passwordFTP", SqlDbType.VarChar, 30).Value = elRenglon.passwordFTP
                        .Add("@codigoRelacionado", SqlDbType.VarChar, 7).Value = elRenglon.datos1
                        ' datos2 holds the bonus percentage; like the other positional columns, it
                        ' is sent as text, not as a number.
                        .Add("@porcentajeBonificacion", SqlDbType.VarChar, 7).Value = elRenglon.datos2
                        .Add("@grupo", SqlDbType.VarChar, 7).Value = elRenglon.datos3
                        .Add("@codigoPrincipal", SqlDbType.VarChar, 7).Value = elRenglon.datos4

                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                    lcnConexion.ExecSPNonQuery()
                Next

            End With
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Saves the order layout through dbo.upILayOutsProveedoresPedidos. Instead of positional
    ''' columns, it sends a single nodo value of up to 50 characters.
    ''' </summary>
    Public Function GuardarLayOutPedidos(ByVal opcion As Integer, ByVal DT As ConfiguracionGeneralDS.LayOutPedidosDTDataTable) As Boolean
        Dim elRenglon As ConfiguracionGeneralDS.LayOutPedidosDTRow
        Try

            With lcnConexion.Command

                .CommandText = "dbo.upILayOutsProveedoresPedidos"
                .CommandType = CommandType.StoredProcedure


                For Each elRenglon In DT
                    .Parameters.Clear()
                    With .Parameters
                        .Add("@codigoProveedor", SqlDbType.Int).Value = elRenglon.codigoProveedor
                        .Add("@rutaArchivo", SqlDbType.VarChar, 150).Value = elRenglon.rutaArchivo
                        .Add("@directorioFTP", SqlDbType.VarChar, 100).Value = elRenglon.directorioFTP
                        .Add("@usuarioFTP", SqlDbType.VarChar, 30).Value = elRenglon.usuarioFTP
                        .Add("@passwordFTP", SqlDbType.VarChar, 30).Value = elRenglon.passwordFTP
                        .Add("@nodo", SqlDbType.VarChar, 50).Value = elRenglon.nodo
                        .Add("@opcion", SqlDbType.Int).Value = opcion
                    End With
                    lcnConexion.ExecSPNonQuery()
                Next

            End With
            Return True
        Catch ex As Exception
            ' As in the other Guardar methods, failure is reported only as False, and any rows
            ' sent before the error stay as the procedure left them.
            Return False
        End Try

    End Function

#End Region
End Class
