' Loads, edits and saves products, along with their related-code and supplier-code rows, through
' stored procedures that all run on one shared SQL command. It also runs the message,
' price-change, sale-price and catalog import and export procedures. Each query method clears the
' parameters left by the previous call and sets its own, so two calls must not overlap on the same
' instance. The fillData methods load a product into ldtGeneral and its codes into the child
' tables, and screens edit those tables. Guardar then calls afectarBD, which writes the product
' first and rebuilds the child rows under its key. Single-record reads and writes go through the
' default property, which works on the first product row.
Imports Torvavan.TI.CalleRo
Imports System.Data.SqlClient
''' <summary>
''' Extends the base class, whose MyBase.afectarBD and MyBase.limpiarDatos are called explicitly.
''' ldtGeneral holds the product rows that the fillData methods load, the default property reads and
''' afectarBD saves.
''' </summary>
Public Class Productos
    Inherits ProyectoBase.ClaseBase
#Region "Variables"
    ''' <summary>
    ''' Related-code rows of the loaded product. fillData fills this table, afectarBD stamps the
    ''' product key on every live row and reinserts them, and limpiarDatos empties it.
    ''' prProductosCodigosDT and prDTProductosCodigos can swap in another table object.
    ''' </summary>
    Private ldtProductosCodigos As ProductosDS.ProductosCodigosDTDataTable
    ''' <summary>
    ''' Internal listing table. Only fillDataListado and limpiarDatos clear it, and hayDatosListado
    ''' reports on it.
    ''' </summary>
    Private ldtProductosListado As ProductosDS.ListadoConsultaDTDataTable
    ''' <summary>
    ''' Supplier-code rows saved with the product, stamped and reinserted by afectarBD in the same
    ''' way as the related codes. FillDataProveedoresCodigos fills whatever table it is given, so
    ''' this table is filled only when a caller passes it in or replaces it through
    ''' prProductosProveedoresCodigosDT.
    ''' </summary>
    Private ldtProductosProveedoresCodigos As ProductosDS.ProveedoresCodigosDTDataTable
    ''' <summary>
    ''' Message list for the combo, filled by fillDataComboMensaje. limpiarDatos does not touch it,
    ''' so it survives a product reload.
    ''' </summary>
    Private ldtProductosMensajes As ProductosDS.MensajesDTDataTable
#End Region
#Region "Propiedades"
    Friend Enum Consulta As Integer
        Catalogo = 1
        Reporte = 2
    End Enum

    ''' <summary>
    ''' Valores que las pantallas pasan a FillDataListadoProductos y fillData: código de producto 0
    ''' (todos), cliente general (1), opción 1 del listado y opción 4 de upCProductosCodigos.
    ''' </summary>
    Public Enum TipoFiltrado
        Ninguno = 0
    End Enum
    Public Enum MostrarRegistros
        SBaja = 1
    End Enum
    Public Enum vcEstatus
        Activo = 1
    End Enum
    Public Enum uOrdenamiento
        CodigoBarra = 1
    End Enum
    Public Enum campoRelacionado
        ''' <summary>
        ''' Equals 4, the option that fillData(String) passes to upCProductosCodigos when it looks a
        ''' product up by related code.
        ''' </summary>
        codigoRelacionado = 4
    End Enum


#End Region
    ''' <summary>
    ''' Creates the product, barcode, listing, supplier-code and message tables empty and keeps the
    ''' query type. Any failure is wrapped in a single construction error.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal tipoConsulta As uTipoConsulta)
        ' In VB a chained MyBase.New has to be the first statement of a constructor, so it sits
        ' outside the Try and its failures are not wrapped in the class message. The base receives
        ' a new, empty typed products table.
        MyBase.new(cn, New ProductosDS.ProductosDTDataTable)
        Try
            ldtProductosCodigos = New ProductosDS.ProductosCodigosDTDataTable
            ldtProductosListado = New ProductosDS.ListadoConsultaDTDataTable
            ldtProductosProveedoresCodigos = New ProductosDS.ProveedoresCodigosDTDataTable
            ldtProductosMensajes = New ProductosDS.MensajesDTDataTable
            muTipoConsulta = tipoConsulta
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la clase productos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chains to the main constructor with uTipoConsulta.vUnRegistro, so the tables are created in
    ''' only one place.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion)
        Me.New(cn, uTipoConsulta.vUnRegistro)
    End Sub

#Region "Metodos"
    ''' <summary>
    ''' Runs upCListadoProductos and fills the caller's table in place. The two text filters travel
    ''' as VarChar(13) and VarChar(100). fillDataListado and FillDataListadoProductos always send
    ''' them empty, so only the product, client, branch and option narrow the listing.
    ''' </summary>
    Private Sub TraeListadoProductos(ByVal codigoProducto As Integer, _
                                    ByVal codigoCliente As Integer, _
                                    ByVal codigoSucursal As Integer, _
                                    ByVal codigoRelacionado As String, _
                                    ByVal descripcionProducto As String, _
                                    ByRef dtProductos As ProductosDS.ListadoConsultaDTDataTable, _
                                    ByVal Opcion As Byte)
        Try

            ' Every query in this class configures the same lcnConexion.Command, so its text, type
            ' and parameters are overwritten on each call. Nothing from one call may be relied on
            ' in the next.
            With lcnConexion.Command
                .CommandText = "dbo.upCListadoProductos"

                .CommandType = CommandType.StoredProcedure

                With .Parameters

                    ' Removes the parameters left by whichever call last used the shared command.
                    ' Without this the old parameters would be sent along with the new ones and
                    ' the procedure call would not match its signature.
                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoCliente", SqlDbType.Int).Value = codigoCliente
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    .Add("@codigoRelacionado", SqlDbType.VarChar, 13).Value = codigoRelacionado
                    .Add("@descripcionProducto", SqlDbType.VarChar, 100).Value = descripcionProducto
                    ' Opcion is a Byte, so it maps to TinyInt as is. Callers that hold the option
                    ' as Integer or Short narrow it on the way in, so the value has to stay within
                    ' 0 to 255.
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion

                End With

            End With

            ' The result lands in the caller's table object through the ByRef argument; this
            ' procedure returns nothing.
            lcnConexion.ExecSPQuery(dtProductos, , , True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos en web", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Queries upCProductosCodigos by internal product code into the caller's typed table and
    ''' returns that same object. The related code goes empty, and unit and order flag go as 0, so
    ''' only codigoProducto, renglon and Opcion select the rows. FillDataProductosCodigos uses
    ''' option 1 with renglon 0, and option 3 with a caller's renglon.
    ''' </summary>
    Private Function TraeDatosProductosCodigos(ByVal codigoProducto As Integer, ByRef DTProductosCodigos As ProductosDS.ProductosCodigosDTDataTable, ByVal renglon As Short, ByVal Opcion As Integer) As DataTable

        Try

            With lcnConexion.Command
                .CommandText = "dbo.upCProductosCodigos"


                .CommandType = CommandType.StoredProcedure

                With .Parameters

                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    ' The related-code parameter is Char(13) here, unlike the VarChar(13) of the
                    ' listing query. It goes empty because this lookup is by product code.
                    .Add("@codigoRelacionado", SqlDbType.Char, 13).Value = ""

                    .Add("@renglon", SqlDbType.SmallInt).Value = renglon
                    .Add("@unidad", SqlDbType.Int).Value = 0
                    .Add("@codigoPedido", SqlDbType.Bit).Value = 0
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion


                End With

            End With
            lcnConexion.ExecSPQuery(DTProductosCodigos, , , True)

            Return DTProductosCodigos
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos", ex)
        End Try

    End Function

    ''' <summary>
    ''' Same query as the typed overload, but into a newly created untyped DataTable. Its columns
    ''' come from the result set, not from a dataset schema, and the caller receives that new
    ''' object.
    ''' </summary>
    Private Function TraeDatosProductosCodigos(ByVal codigoProducto As Integer, ByVal renglon As Short, ByVal Opcion As Integer) As DataTable

        Dim DTProductosCodigos = New DataTable
        Try

            With lcnConexion.Command
                .CommandText = "dbo.upCProductosCodigos"


                .CommandType = CommandType.StoredProcedure

                With .Parameters

                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoRelacionado", SqlDbType.Char, 13).Value = ""

                    .Add("@renglon", SqlDbType.SmallInt).Value = renglon
                    .Add("@unidad", SqlDbType.Int).Value = 0
                    .Add("@codigoPedido", SqlDbType.Bit).Value = 0
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion


                End With

            End With
            lcnConexion.ExecSPQuery(DTProductosCodigos, , , True)

            Return DTProductosCodigos
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos", ex)
        End Try

    End Function

    ''' <summary>
    ''' Lookup by related code: codigoProducto goes as 0 and the code string as Char(13).
    ''' FillDataProductosCodigos calls this with option 2, or with a caller-chosen option, always
    ''' with renglon 0.
    ''' </summary>
    Private Function TraeDatosProductosCodigos(ByVal codigoRelacionado As String, ByRef DTProductosCodigos As ProductosDS.ProductosCodigosDTDataTable, ByVal renglon As Short, ByVal Opcion As Integer) As DataTable

        Try

            With lcnConexion.Command
                .CommandText = "dbo.upCProductosCodigos"


                .CommandType = CommandType.StoredProcedure

                With .Parameters

                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = 0
                    .Add("@codigoRelacionado", SqlDbType.Char, 13).Value = codigoRelacionado

                    .Add("@renglon", SqlDbType.SmallInt).Value = renglon
                    .Add("@unidad", SqlDbType.Int).Value = 0
                    .Add("@codigoPedido", SqlDbType.Bit).Value = 0
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion


                End With

            End With
            lcnConexion.ExecSPQuery(DTProductosCodigos, , , True)

            Return DTProductosCodigos
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos", ex)
        End Try

    End Function
#End Region
#Region "Metodos Publicos"
#Region "Procedimientos"

    ''' <summary>
    ''' Loads one product by internal code with option 1 of upCProductos, then its related codes
    ''' with option 1 of upCProductosCodigos. The codes are fetched only when the product row
    ''' exists. On a miss both tables stay empty after limpiarDatos and the result is False.
    ''' </summary>
    Public Function fillData(ByVal codigoProducto As Integer) As Boolean
        Try
            ' Clearing first keeps the rows of a previously loaded product from mixing with this
            ' one and being saved under its key later.
            limpiarDatos()
            traeDatos("catProductosCat", "upCProductos", ldtGeneral, 1, "codigoProducto", codigoProducto)
            If ldtGeneral.Rows.Count > 0 Then
                traeDatos("catProductosCodigosCat", "upCProductosCodigos", ldtProductosCodigos, 1, "codigoProducto", codigoProducto)
            End If
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de productos por código interno.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reverse lookup: the related code is found first with option 4, and the product is loaded
    ''' from the codigoProducto of the first matching code row. If several code rows match, only the
    ''' first one decides the product, although all of them stay in ldtProductosCodigos. Returns
    ''' False when no code row or no product row comes back.
    ''' </summary>
    Public Function fillData(ByVal codigoRelacionado As String) As Boolean
        Try
            limpiarDatos()
            traeDatos("catProductosCodigosCat", "upCProductosCodigos", ldtProductosCodigos, 4, "codigoRelacionado", codigoRelacionado)
            If ldtProductosCodigos.Rows.Count > 0 Then
                traeDatos("catProductosCat", "upCProductos", ldtGeneral, 1, "codigoProducto", ldtProductosCodigos.Item(0).codigoProducto)
            End If
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de productos por código Relacionado.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Works like the reverse lookup above, but the caller's opcion goes to both procedures. The
    ''' same number therefore has to mean something to upCProductosCodigos and to upCProductos.
    ''' </summary>
    Public Function fillData(ByVal codigoRelacionado As String, ByVal opcion As Integer) As Boolean
        Try
            limpiarDatos()
            traeDatos("catProductosCodigosCat", "upCProductosCodigos", ldtProductosCodigos, opcion, "codigoRelacionado", codigoRelacionado)
            If ldtProductosCodigos.Rows.Count > 0 Then
                traeDatos("catProductosCat", "upCProductos", ldtGeneral, opcion, "codigoProducto", ldtProductosCodigos.Item(0).codigoProducto)
                If ldtGeneral.Rows.Count > 0 Then
                    ' campo values are column positions: codigoLaboratorio is 9 and caducidad is
                    ' 27. These two columns of the products table become editable only while the
                    ' table's column order matches campo.
                    ldtGeneral.Columns.Item(campo.codigoLaboratorio).ReadOnly = False
                    ldtGeneral.Columns.Item(campo.caducidad).ReadOnly = False
                End If

            End If
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de productos por código Relacionado.", ex)
        End Try
    End Function


    ''' <summary>
    ''' Refreshes the internal listing for one branch and client, sending codigoProducto 0 and empty
    ''' text filters. opcion defaults to Consulta.Catalogo (1) and must fit the Byte parameter of
    ''' TraeListadoProductos. Unlike fillData, this leaves the product and code tables alone.
    ''' </summary>
    Public Function fillDataListado(ByVal codigoSucursal As Integer, ByVal codigoCliente As Integer, Optional ByVal opcion As Integer = Consulta.Catalogo) As Boolean
        Try
            ldtProductosListado.Rows.Clear()
            TraeListadoProductos(0, codigoCliente, codigoSucursal, "", "", ldtProductosListado, opcion)
            Return ldtProductosListado.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de productos por código interno.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Searches by description with option 2 of upCProductos. Every matching product stays in
    ''' ldtGeneral, but related codes are loaded only for the first row. The default property also
    ''' reads row 0, so the first match is the product the rest of the class works on.
    ''' </summary>
    Public Function fillDataDescripcion(ByVal descripcionProducto As String) As Boolean
        Try

            limpiarDatos()
            traeDatos("catProductosCat", "upCProductos", ldtGeneral, 2, "descripcionProducto", descripcionProducto)
            If ldtGeneral.Rows.Count > 0 Then
                ' Reads the key by position through campo.codigoProducto, which is 0, rather than
                ' through the typed row property.
                traeDatos("catProductosCodigosCat", "upCProductosCodigos", ldtProductosCodigos, 1, "codigoProducto", ldtGeneral.Rows(0).Item(campo.codigoProducto))
            End If
            Return ldtGeneral.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos de productos por código interno.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reports on the internal listing only. Tables filled through FillDataListadoProductos are not
    ''' checked.
    ''' </summary>
    Public Function hayDatosListado() As Boolean
        Try
            Return ldtProductosListado.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si hay datos del listado.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Hides the base method of the same signature but calls it first. It then empties the three
    ''' tables tied to one product, so a following fillData starts with no stale child rows and an
    ''' afectarBD call finds nothing left to reinsert.
    ''' </summary>
    Public Overloads Sub limpiarDatos()
        Try
            MyBase.limpiarDatos()
            ldtProductosCodigos.Clear()
            ldtProductosListado.Clear()
            ldtProductosProveedoresCodigos.Clear()

        Catch ex As Exception
            Throw New Exception("Error al limpiar los datos del objeto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the caller's table instead of the internal listing and does not clear it first. opcion
    ''' arrives as a Short and narrows to the Byte parameter of TraeListadoProductos.
    ''' </summary>
    Public Sub FillDataListadoProductos(ByVal codigoProducto As Integer, _
                                    ByVal codigoCliente As Integer, _
                                    ByVal codigoSucursal As Integer, _
                                    ByRef dtProductos As ProductosDS.ListadoConsultaDTDataTable, _
                                    ByVal opcion As Short)
        Try
            TraeListadoProductos(codigoProducto, _
                                 codigoCliente, _
                                 codigoSucursal, _
                                 "", _
                                 "", _
                                 dtProductos, _
                                 opcion)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el listado de productos.", ex)
        End Try


    End Sub

    ''' <summary>
    ''' Loads the supplier codes of one product with option 1 of upCProductosProveedoresCodigos into
    ''' the caller's table. Returns whether any rows came back.
    ''' </summary>
    Public Function FillDataProveedoresCodigos(ByVal codigoProducto As Integer, ByRef dtProveedoresCodigos As ProductosDS.ProveedoresCodigosDTDataTable) As Boolean
        Try

            traeDatos("catProductosProveedoresCodigosCat", "upCProductosProveedoresCodigos", dtProveedoresCodigos, 1, "codigoProducto", codigoProducto)
            Return dtProveedoresCodigos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los codigos de productos de los proveedores", ex)
        End Try
    End Function
#End Region
#Region "Funciones"
    ''' <summary>
    ''' Margin as a percent of the sale price: (1 − cost / price) × 100. For example, cost 80 and
    ''' price 100 give (1 − 0.8) × 100 = 20. A price of 0 returns 0 instead of dividing, and a cost
    ''' above the price gives a negative margin.
    ''' </summary>
    Public Function Margen(ByVal Costo As Double, ByVal Precio As Double) As Double
        Try
            If Precio <> 0 Then
                Return (1 - Costo / Precio) * 100
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el margen", ex)
        End Try
    End Function
    ''' <summary>
    ''' Inverse of Margen: price = cost / (1 − margin / 100). For example, margin 20 and cost 80
    ''' give 80 / 0.8 = 100, which Margen turns back into 20. A margin of exactly 100 would divide
    ''' by zero, so the result is 0. A margin above 100 gives a negative price.
    ''' </summary>
    Public Function Precio(ByVal Margen As Double, ByVal Costo As Double) As Double
        Try
            If (1 - Margen / 100) <> 0 Then
                Return Costo / (1 - Margen / 100)
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el precio.", ex)
        End Try
    End Function

#End Region
#Region "Guardar"
    ''' <summary>
    ''' Appends a row of empty strings, False values and zeros to the products table. The row is in
    ''' the Added state, so afectarBD sends it to upIProductos. The key read back lands on row 0, so
    ''' this should be called on an empty products table, such as one just cleared by limpiarDatos.
    ''' </summary>
    Public Sub addItem()
        Try

            prProductosDT.AddProductosDTRow("", "", False, "", "", "", "", "", 0, "", False, False, False, False, False, "", 0, 0, 0, 0, False, 0, 0, 0, 0, "", False)

        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un elemento", ex)
        End Try
    End Sub

    ''' <summary>
    ''' afectarBD either returns True or throws, so this method returns True or raises. With
    ''' UsaTransaccionInterna False the caller owns whatever transaction the connection holds, and
    ''' nothing here commits or rolls it back.
    ''' </summary>
    Public Function Guardar(ByVal UsaTransaccionInterna As Boolean) As Boolean
        Try
            ' Begins before any write, so the product row, the deletion of its old codes and the
            ' reinsertion of its new ones all fall inside one transaction.
            If UsaTransaccionInterna Then
                lcnConexion.BeginTran()
            End If
            Dim resultado As Boolean = afectarBD()
            If UsaTransaccionInterna Then
                lcnConexion.CommitTran()
            End If
            Return resultado
        Catch ex As Exception
            If UsaTransaccionInterna Then
                ' Rolls back only a transaction this method began, then throws the wrapped error.
                ' The product and code writes of this save are therefore undone together.
                lcnConexion.RollbackTran()
            End If
            Throw New Exception("Error al tratar de guardar el catalogo de productos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Writes the loaded product and its child rows through the inherited afectarBD. Products go
    ''' first so that a newly generated codigoProducto can be stamped on the barcode and supplier
    ''' rows before they are inserted. Every barcode and supplier row not marked deleted is inserted
    ''' on each save, except after a deleted product, whose codes go with it. For an
    ''' existing product the old child rows are deleted first, so the child tables must hold the
    ''' full set, not just the changes. Runs inside whatever transaction the connection has open;
    ''' Guardar opens one when asked.
    ''' </summary>
    Private Function afectarBD() As Boolean
        Dim ldrProductos As ProductosDS.ProductosDTRow

        Dim ldrProductosCodigos As ProductosDS.ProductosCodigosDTRow
        Dim ldrProductosProveedoresCodigos As ProductosDS.ProveedoresCodigosDTRow
        Try
            'Recorremos datos y afectamos...productos
            Dim lsProcedimiento As String = ""
            Dim lsParametroAReturn As String = ""
            Dim liOpcion As Integer

            ' The child tables are shared by every product row. Each iteration restamps all of
            ' their live rows, so when ldtGeneral holds several products, the inserts after the
            ' loop use the key of the last product row processed.
            For Each ldrProductos In ldtGeneral.Rows


                With ldrProductos
                    ' A deleted row can only be read in its original version: upEProductos gets its
                    ' code and removes the product with its codes. The codes loaded for it are
                    ' dropped too, so the loops below do not insert them again.
                    If .RowState = DataRowState.Deleted Then
                        MyBase.afectarBD("catProductosCat", "upEProductos", "", 1, "codigoProducto", .Item("codigoProducto", DataRowVersion.Original))
                        ldtProductosCodigos.Clear()
                        ldtProductosProveedoresCodigos.Clear()
                        Continue For
                    End If
                    ' Procedure choice by row state. Added rows, and Modified rows with
                    ' codigoProducto 0, are inserted and read back the key. Deleted rows go to
                    ' upEProductos and other modified rows go to upMProductos. liOpcion is 0 for
                    ' inserts and 1 otherwise and is passed through unchanged to the base method.
                    If .RowState = DataRowState.Added Then
                        lsProcedimiento = "upIProductos"
                        lsParametroAReturn = "codigoProducto"
                        liOpcion = 0
                    ElseIf .RowState = DataRowState.Deleted Then
                        lsProcedimiento = "upEProductos"
                        lsParametroAReturn = ""
                        liOpcion = 1
                    ElseIf .RowState = DataRowState.Modified Then
                        If ldrProductos.codigoProducto = 0 Then
                            lsProcedimiento = "upIProductos"
                            lsParametroAReturn = "codigoProducto"
                            liOpcion = 0
                        Else
                            lsProcedimiento = "upMProductos"
                            lsParametroAReturn = ""
                            liOpcion = 1
                        End If
                    End If


                    ' Parameters go as name and value pairs in campo order. The four family codes
                    ' and the SSA classification are always sent empty, and tipoPrecio is always
                    ' "C", whatever the row holds.
                    MyBase.afectarBD("catProductosCat", _
                                            lsProcedimiento, _
                                            lsParametroAReturn, _
                                            liOpcion, _
                                            "codigoProducto", .codigoProducto, _
                                            "descripcionProducto", .descripcionProducto, _
                                            "estatus", .estatus, _
                                            "gravaIVA", .gravaIVA, _
                                            "codigoFamilia", "", _
                                            "codigoSubFamilia", "", _
                                            "codigoSsbFamilia", "", _
                                            "codigoSssFamilia", "", _
                                            "tipoProducto", .tipoProducto, _
                                            "codigoLaboratorio", .codigoLaboratorio, _
                                            "codigoClasificacionSSA", "", _
                                            "sinDescuento", .sinDescuento, _
                                            "sinDevolucion", .sinDevolucion, _
                                            "descomponerPastillero", .descomponerPastillero, _
                                            "paquete", .paquete, _
                                            "tiempoAire", .tiempoAire, _
                                            "tipoPrecio", "C", _
                                            "precioFinalVenta", .precioFinalVenta, _
                                            "precioPublicoVenta", .precioPublicoVenta, _
                                            "precioFarmaciaCompra", .precioFarmaciaCompra, _
                                            "ultimoCosto", .ultimoCosto, _
                                            "recalcularOptimo", .recalcularOptimo, _
                                             "codigoUbicacion", .codigoUbicacion, _
                                            "codigoDepartamento", .codigoDepartamento, _
                                            "precioEspecialVenta", .precioEspecialVenta, _
                                            "seguimiento", .seguimiento, _
                                            "codigoMensaje", .codigoMensaje, _
                                            "caducidad", .caducidad)
                    ' A product inserted by this pass, including a Modified row whose
                    ' codigoProducto was still 0, gets its key back from the output parameter
                    ' named by lsParametroAReturn ("@codigoProducto"). The key is written through the default
                    ' property, which always targets row 0 of ldtGeneral. Saving assumes the
                    ' product being saved is that first row.
                    If (.RowState = DataRowState.Added Or .codigoProducto = 0) Then
                        ldtGeneral.Columns(campo.codigoProducto).ReadOnly = False
                        Me(campo.codigoProducto) = lcnConexion.Command.Parameters("@" + lsParametroAReturn).Value
                    End If
                    'Recorremos datos y afectamos...codigosproductos
                    For Each ldrProductosCodigos In ldtProductosCodigos
                        ' A code row marked deleted can't be written to and is not inserted again.
                        If ldrProductosCodigos.RowState = DataRowState.Deleted Then Continue For
                        ' The key column is unlocked before each write so that a read-only setting
                        ' does not reject the stamp. The supplier loop below writes its key column
                        ' as it stands, so that column has to be writable already.
                        ldtProductosCodigos.Columns.Item("codigoProducto").ReadOnly = False
                        ldrProductosCodigos.codigoProducto = .codigoProducto
                    Next
                    For Each ldrProductosProveedoresCodigos In ldtProductosProveedoresCodigos
                        If ldrProductosProveedoresCodigos.RowState = DataRowState.Deleted Then Continue For
                        ldrProductosProveedoresCodigos.codigoProducto = .codigoProducto
                    Next

                    ' Both conditions are needed. A Modified row that still had key 0 was inserted
                    ' above and has no stored codes to delete, while an existing product's stored
                    ' codes are removed here, before the insert loops run. The non-short-circuit
                    ' And evaluates both sides.
                    If .RowState = DataRowState.Modified And .codigoProducto > 0 Then


                        MyBase.afectarBD("catProductosCodigosCat", _
                                            "upEProductosCodigos", _
                                            "", _
                                            1, _
                                            "codigoProducto", .codigoProducto)

                        MyBase.afectarBD("catProductosProveedoresCodigosCat", _
                                    "upEProductosProveedoresCodigos", _
                                                   "", _
                                                   1, _
                                                   "codigoProducto", .codigoProducto)
                    End If 'codigo producto> 0
                End With

            Next ldrProductos

            ' renglon is renumbered from 1 in table order, skipping rows marked deleted, so each
            ' row's own renglon value is never sent. For example, rows A, B (deleted) and C are
            ' written as A = 1 and C = 2.
            Dim FilaInt As Integer
            FilaInt = 1
            For Each ldrProductosCodigos In ldtProductosCodigos

                With ldrProductosCodigos
                    If .RowState = DataRowState.Deleted Then Continue For

                    MyBase.afectarBD("catProductosCodigosCat", _
                                        "upIProductosCodigos", _
                                        "", _
                                        0, _
                                        "codigoProducto", .codigoProducto, _
                                        "codigoRelacionado", .codigoRelacionado, _
                                        "renglon", FilaInt, _
                                        "unidad", .unidad, _
                                        "codigoPedido", .codigoPedido)
                    FilaInt += 1

                End With

            Next
            ' Supplier codes are inserted after the related codes, using the key stamped in the
            ' product loop. They carry no line number.
            For Each ldrProductosProveedoresCodigos In ldtProductosProveedoresCodigos
                With ldrProductosProveedoresCodigos
                    If .RowState = DataRowState.Deleted Then Continue For

                    MyBase.afectarBD("catProductosProveedoresCodigosCat", _
                                        "upIProductosProveedoresCodigos", _
                                                               "", _
                                                               0, _
                                                               "codigoProducto", .codigoProducto, _
                                                               "codigoProveedor", .codigoProveedor, _
                                                               "codigoProductoProveedor", .codigoProductoProveedor)
                End With

            Next

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de afectar el catalogo de productos", ex)
        End Try
    End Function
#End Region
#Region "Mensajes"
    'mensajes
    Public Function fillDataComboMensaje() As Boolean
        Try
            ' Clears the combo table and reloads it with option 3 of upCProductosMensajes. The
            ' code and text are sent empty.
            ldtProductosMensajes.Clear()
            TraeProductosMensajesCombo(ldtProductosMensajes, 3)
            Return ldtProductosMensajes.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Sends an empty code and message text, so only Opcion decides what upCProductosMensajes
    ''' returns into the caller's typed table.
    ''' </summary>
    Private Sub TraeProductosMensajesCombo(ByRef dtProductosMensajes As ProductosDS.MensajesDTDataTable, ByVal Opcion As Byte)
        Try


            With lcnConexion.Command
                .CommandText = "dbo.upCProductosMensajes"

                .CommandType = CommandType.StoredProcedure

                With .Parameters

                    .Clear()
                    .Add("@codigoMensaje", SqlDbType.VarChar, 8).Value = ""
                    .Add("@mensaje", SqlDbType.VarChar, 200).Value = ""
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion

                End With

            End With

            lcnConexion.ExecSPQuery(dtProductosMensajes, , , True)
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos en web", ex)
        End Try
    End Sub
    'registrar mensajes

    'metodos para insertar mensajes
    Public Function fillDataMensajes(ByVal codigoMensaje As String, ByRef DTMensajes As ProductosDS.MensajesGridDTDataTable, opcion As Integer) As Boolean
        Try
            ' Fills the caller's grid table for one message code, with the option the caller
            ' chooses. Returns whether any rows came back.
            TraeMensajes(codigoMensaje, DTMensajes, opcion)
            Return DTMensajes.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function
    'cambio de precio    
    Public Function fillDataCambioPrecios(ByRef DTProductosCambioPrecios As ProductosDS.CambioPreciosDTDataTable, opcion As Integer) As Boolean
        Try
            ' Loads the price-change rows into the caller's table. The option alone selects them.
            TraeProductosCambioPrecios(DTProductosCambioPrecios, opcion)
            Return DTProductosCambioPrecios.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los datos", ex)
        End Try
    End Function


    Private Function TraeProductosCambioPrecios(ByRef DTProductosCambioPrecios As ProductosDS.CambioPreciosDTDataTable, ByVal Opcion As Integer) As ProductosDS.CambioPreciosDTDataTable
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upCProductosCambioPrecios"

                .CommandType = CommandType.StoredProcedure

                With .Parameters

                    .Clear()
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion

                End With

            End With

            lcnConexion.ExecSPQuery(DTProductosCambioPrecios, False, , True)
            DTProductosCambioPrecios.Columns(0).ReadOnly = False
            DTProductosCambioPrecios.Columns(1).ReadOnly = False
            DTProductosCambioPrecios.Columns(2).ReadOnly = False
            Return DTProductosCambioPrecios

        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Same procedure as the combo query, but with a specific message code. The first three columns
    ''' are then unlocked by position, so a grid can edit the rows before AfectaBDMensajes writes
    ''' them back.
    ''' </summary>
    Private Function TraeMensajes(ByVal codigoMensaje As String, ByRef DTMensajes As ProductosDS.MensajesGridDTDataTable, ByVal Opcion As Integer) As ProductosDS.MensajesGridDTDataTable
        Try


            With lcnConexion.Command
                .CommandText = "dbo.upCProductosMensajes"

                .CommandType = CommandType.StoredProcedure

                With .Parameters

                    .Clear()
                    .Add("@codigoMensaje", SqlDbType.VarChar, 8).Value = codigoMensaje
                    .Add("@mensaje", SqlDbType.VarChar, 200).Value = ""
                    .Add("@opcion", SqlDbType.TinyInt).Value = Opcion

                End With

            End With

            lcnConexion.ExecSPQuery(DTMensajes, False, , True)
            DTMensajes.Columns(0).ReadOnly = False
            DTMensajes.Columns(1).ReadOnly = False
            DTMensajes.Columns(2).ReadOnly = False
            Return DTMensajes

        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar la tabla de productos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Writes each changed message row in its own call, with no transaction opened here. Added rows
    ''' go to the insert procedure and Modified rows to the update. Only these two states lead to a
    ''' call, and a failure partway through stops the loop at that row.
    ''' </summary>
    Public Sub AfectaBDMensajes(ByVal MensajesDT As ProductosDS.MensajesGridDTDataTable)
        Dim ldrMensaje As ProductosDS.MensajesGridDTRow
        Try

            For Each ldrMensaje In MensajesDT

                With ldrMensaje
                    If (.RowState = DataRowState.Added _
                   OrElse .RowState = DataRowState.Deleted _
                   OrElse .RowState = DataRowState.Modified) Then

                        If .RowState = DataRowState.Added Then
                            GuardarDatos(.codigoMensaje, .mensaje, "I")

                        ElseIf .RowState = DataRowState.Modified Then
                            GuardarDatos(.codigoMensaje, .mensaje, "M")


                        End If
                    End If

                End With

            Next ldrMensaje

        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catalogo", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Chooses the procedure from store: "M" updates, and any other value, including a lowercase
    ''' "m", inserts. The code goes as VarChar(8) and the text as VarChar(200). Both parameters are
    ''' set before CommandText, which is fine because nothing runs until ExecSPNonQuery.
    ''' </summary>
    Public Sub GuardarDatos(ByVal codigoMensaje As String, ByVal mensaje As String, Optional ByVal store As String = "I")

        Try
            With lcnConexion
                Dim lcm As SqlCommand = .Command
                lcm.CommandType = CommandType.StoredProcedure
                With lcm.Parameters
                    .Clear()
                    .Add("@codigoMensaje", SqlDbType.VarChar, 8).Value = codigoMensaje
                    .Add("@mensaje", SqlDbType.VarChar, 200).Value = mensaje
                End With
                If store = "M" Then
                    lcm.CommandText = "dbo.upMProductosMensajes"
                Else
                    lcm.CommandText = "dbo.upIProductosMensajes"
                End If

                lcnConexion.ExecSPNonQuery()

            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para guardar en la tabla", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Sends one price update for each selected row, all with the same fechaActualizacion. Each
    ''' update is a separate call with no transaction opened here, so a failure on one row leaves
    ''' the earlier updates applied unless the caller began a transaction on the connection.
    ''' </summary>
    Public Sub AfectaBDCambioPrecios(ByVal fechaActualizacion As DateTime, ByVal PreciosDT As ProductosDS.CambioPreciosGridDTDataTable)
        Dim ldrProductos As ProductosDS.CambioPreciosGridDTRow
        Try

            For Each ldrProductos In PreciosDT

                With ldrProductos
                    If (.seleccionado) Then
                        ' Integer, Double and DateTime arguments select the price overload of
                        ' GuardarDatos, not the message overload.
                        GuardarDatos(.codigoProducto, .precioPublicoNuevo, fechaActualizacion)
                    End If
                End With

            Next ldrProductos

        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la información en el catalogo", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Updates one product's public price through upMActualizaPrecios. The Double value goes into a
    ''' Decimal parameter with no precision or scale set here.
    ''' </summary>
    Public Sub GuardarDatos(ByVal codigoProducto As Integer, ByVal precioPublicoVenta As Double, fechaActualizacion As DateTime)

        Try
            With lcnConexion
                Dim lcm As SqlCommand = .Command
                lcm.CommandType = CommandType.StoredProcedure
                lcm.CommandText = "dbo.upMActualizaPrecios"
                With lcm.Parameters
                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@precioPublicoVenta", SqlDbType.Decimal).Value = precioPublicoVenta
                    .Add("@fechaActualizacion", SqlDbType.DateTime).Value = fechaActualizacion
                End With
                lcnConexion.ExecSPNonQuery()

            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el comando para guardar en la tabla", ex)
        End Try

    End Sub
#End Region
#Region "Productos Codigos"
    ''' <summary>
    ''' Loads the related codes of one product with option 1 and renglon 0 into the caller's table.
    ''' </summary>
    Public Sub FillDataProductosCodigos(ByVal codigoProducto As Integer, ByRef DTProductosCodigos As ProductosDS.ProductosCodigosDTDataTable)
        Try
            Dim renglon As Short = 0
            TraeDatosProductosCodigos(codigoProducto, DTProductosCodigos, renglon, 1)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos de productos codigos", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the related codes matching one code string with option 2 into the caller's table.
    ''' </summary>
    Public Sub FillDataProductosCodigos(ByVal codigoRelacionado As String, ByRef DTProductosCodigos As ProductosDS.ProductosCodigosDTDataTable)
        Try
            Dim renglon As Short = 0
            TraeDatosProductosCodigos(codigoRelacionado, DTProductosCodigos, renglon, 2)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos de productos codigos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the caller's renglon with option 3. The other overloads always send renglon 0.
    ''' </summary>
    Public Sub FillDataProductosCodigos(ByVal codigoProducto As Integer, ByRef DTProductosCodigos As ProductosDS.ProductosCodigosDTDataTable, ByVal renglon As Short)
        Try

            TraeDatosProductosCodigos(codigoProducto, DTProductosCodigos, renglon, 3)
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos de productos codigos", ex)
        End Try

    End Sub
    ''' <summary>
    ''' Loads barcodes by related code with an option chosen by the caller; True when rows came back.
    ''' </summary>
    Public Function FillDataProductosCodigos(ByVal codigoRelacionado As String, ByRef DTProductosCodigos As ProductosDS.ProductosCodigosDTDataTable, ByVal opcion As Integer) As Boolean
        Try
            Dim renglon As Short = 0
            TraeDatosProductosCodigos(codigoRelacionado, DTProductosCodigos, renglon, opcion)
            Return DTProductosCodigos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar los datos de productos codigos", ex)
        End Try
    End Function


    ''' <summary>
    ''' Reports on the internal related-code table, which fillData fills or a caller swaps in
    ''' through the properties.
    ''' </summary>
    Public Function HayDatosProductosCodigos() As Boolean
        Try
            Return ldtProductosCodigos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al verificar si hay datos de códigos relacionados", ex)
        End Try
    End Function
#End Region
#Region "PrecioVenta"
    ''' <summary>
    ''' Asks upPrecioVenta for the sale price of a quantity for a client, branch, credit flag and
    ''' date. The discount, margin and volume flags come back through the ByRef arguments. Only the
    ''' first result row is read.
    ''' </summary>
    Public Function PrecioVenta(ByVal codigoProducto As Integer, _
                                ByVal codigoCliente As Integer, _
                                ByVal codigoSucursal As Integer, _
                                ByVal cantidad As Double, _
                                ByVal ventaCredito As Boolean, _
                                ByVal fechaVenta As DateTime, _
                                ByRef porcentajeDescuento As Double, _
                                ByRef soportaMagen As Boolean, _
                                ByRef porVolumen As Boolean) As Double

        Try
            Dim ldtResultado As DataTable = New DataTable
            With lcnConexion.Command
                .CommandText = "dbo.upPrecioVenta"

                .CommandType = CommandType.StoredProcedure

                With .Parameters

                    .Clear()
                    .Add("@codigoProducto", SqlDbType.Int).Value = codigoProducto
                    .Add("@codigoCliente", SqlDbType.Int).Value = codigoCliente
                    .Add("@codigoSucursal", SqlDbType.Int).Value = codigoSucursal
                    ' cantidad is sent as SmallMoney, which holds four decimal places.
                    .Add("@cantidad", SqlDbType.SmallMoney).Value = cantidad
                    .Add("@ventaCredito", SqlDbType.Bit).Value = ventaCredito
                    .Add("@fechaVenta", SqlDbType.DateTime).Value = fechaVenta

                End With

            End With
            lcnConexion.ExecSPQuery(ldtResultado, , , True)
            If ldtResultado.Rows.Count > 0 Then
                porcentajeDescuento = ldtResultado.Rows(0).Item("porcentajeDescuento")
                soportaMagen = ldtResultado.Rows(0).Item("soportaMargen")
                ' The columns come back as Object and are converted implicitly into the ByRef
                ' types and the Double return value.
                If ldtResultado.Rows(0).Item("Volumen") = True Then
                    porVolumen = True
                Else
                    porVolumen = False
                End If
                Return ldtResultado.Rows(0).Item("precio")
            Else
                ' With no result row, every output is reset, so callers see a price of 0 with no
                ' discount and both flags False whenever the procedure returns nothing.
                porcentajeDescuento = 0
                soportaMagen = False
                porVolumen = False
                Return 0
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el precio de venta.", ex)
        End Try
    End Function
#End Region
#Region "Integracion"
    ''' <summary>
    ''' Shared query for the integration screens. The option alone, sent as SmallInt, decides which
    ''' set upCCatalogoProductos returns. The public wrappers use 1 and 3 for the preliminary loads,
    ''' 2 and 4 for the sets to import, and 5 for the base set.
    ''' </summary>
    Private Sub traeDatosCatalogoProductos(ByVal opcion As Short, ByRef dtProductos As DataTable)
        Try
            With lcnConexion.Command

                .CommandText = "dbo.upCCatalogoProductos"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@opcion", SqlDbType.SmallInt).Value = opcion
                End With

            End With

            lcnConexion.ExecSPQuery(dtProductos, , , True)

        Catch ex As Exception
            Throw New Exception("error al tratar de traer los datos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Insertar, Actualizar and Eliminar each select a procedure in afectaCatalogoProductos. Export
    ''' data is read through traeDatosCatalogoProductosExportar instead.
    ''' </summary>
    Private Enum afectarCatalogoProductos
        Insertar = 1
        Actualizar = 2
        Eliminar = 3
        Exportar = 4
    End Enum

    Private Sub afectaCatalogoProductos(ByVal tipoAfectacion As afectarCatalogoProductos, _
                                        ByVal opcion As Short, _
                                        ByVal codigos As String)
        Try
            With lcnConexion.Command

                Select Case tipoAfectacion
                    Case afectarCatalogoProductos.Actualizar
                        .CommandText = "dbo.upMCatalogoProductos"
                    Case afectarCatalogoProductos.Eliminar
                        .CommandText = "dbo.upECatalogoProductos"
                    Case afectarCatalogoProductos.Insertar
                        .CommandText = "dbo.upICatalogoProductos"
                End Select

                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    If tipoAfectacion = afectarCatalogoProductos.Insertar Then
                        .Add("@codigosIntegrar", SqlDbType.VarChar, 8000).Value = codigos
                    End If

                    .Add("@opcion", SqlDbType.SmallInt).Value = opcion

                End With

            End With

            lcnConexion.ExecSPNonQuery()


        Catch ex As Exception
            Throw New Exception("error al tratar de afectar el catálogo de productos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sends every export filter in one call: department as Int, the yes/no flags and the option as
    ''' TinyInt, and estatus and tipoProducto as Char(1). The rows fill the caller's table.
    ''' </summary>
    Private Sub traeDatosCatalogoProductosExportar(ByVal codigoDepartamento As Integer, _
                                                   ByVal seguimiento As Byte, _
                                                   ByVal gravaIVA As Byte, _
                                                   ByVal estatus As String, _
                                                   ByVal tipoProducto As String, _
                                                   ByVal existencia As Byte, _
                                                   ByVal caducidad As Byte, _
                                                   ByVal opcion As Short, _
                                                   ByRef dtProductos As DataTable)
        Try

            With lcnConexion.Command

                .CommandText = "dbo.upCCatalogoProductosExportar"
                .CommandType = CommandType.StoredProcedure

                With .Parameters
                    .Clear()
                    .Add("@codigoDepartamento", SqlDbType.Int).Value = codigoDepartamento
                    .Add("@seguimiento", SqlDbType.TinyInt).Value = seguimiento
                    .Add("@gravaIVA", SqlDbType.TinyInt).Value = gravaIVA
                    .Add("@estatus", SqlDbType.Char, 1).Value = estatus
                    .Add("@tipoProducto", SqlDbType.Char, 1).Value = tipoProducto
                    .Add("@existencia", SqlDbType.TinyInt).Value = existencia
                    .Add("@caducidad", SqlDbType.TinyInt).Value = caducidad
                    .Add("@opcion", SqlDbType.TinyInt).Value = opcion
                End With

            End With

            lcnConexion.ExecSPQuery(dtProductos, , , True)

        Catch ex As Exception
            Throw New Exception("error al tratar de traer los datos para exportar", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the supplier file's location and field layout to
    ''' upIntegraArchivoProductosProveedores. Supplier, database, file name and server come first,
    ''' the three names as VarChar(200), then one Inicio and Longitud pair per field, all as Int.
    ''' The procedure does the work; this method returns True or throws.
    ''' </summary>
    Public Function IntegraArchivoProductosProveedores(ByVal codigoProveedor As Integer, _
                                                       ByVal baseDatos As String, _
                                                       ByVal fileName As String, _
                                                       ByVal servidor As String, _
                                                       ByVal codigoRelacionadoInicio As Integer, _
                                                       ByVal codigoRelacionadoLongitud As Integer, _
                                                       ByVal descripcionProductoInicio As Short, _
                                                       ByVal descripcionProductoLongitud As Short, _
                                                       ByVal aplicaIVAInicio As Short, _
                                                       ByVal aplicaIVALongitud As Short, _
                                                       ByVal precioFarmaciaInicio As Short, _
                                                       ByVal precioFarmaciaLongitud As Short, _
                                                       ByVal precioPublicoInicio As Short, _
                                                       ByVal precioPublicoLongitud As Short, _
                                                       ByVal seguimientoInicio As Short, _
                                                       ByVal seguimientoLongitud As Short, _
                                                       ByVal caducidadInicio As Short, _
                                                       ByVal caducidadLongitud As Short) As Boolean
        Try
            With lcnConexion.Command
                .CommandText = "dbo.upIntegraArchivoProductosProveedores"
                .CommandType = CommandType.StoredProcedure
                .Parameters.Clear()
                With .Parameters
                    .Add("@codigoProveedor", SqlDbType.Int).Value = codigoProveedor
                    .Add("@baseDatos", SqlDbType.VarChar, 200).Value = baseDatos
                    .Add("@fileName", SqlDbType.VarChar, 200).Value = fileName
                    .Add("@servidor", SqlDbType.VarChar, 200).Value = servidor
                    .Add("@codigoRelacionadoInicio", SqlDbType.Int).Value = codigoRelacionadoInicio
                    .Add("@codigoRelacionadoLongitud", SqlDbType.Int).Value = codigoRelacionadoLongitud
                    .Add("@descripcionProductoInicio", SqlDbType.Int).Value = descripcionProductoInicio
                    .Add("@descripcionProductoLongitud", SqlDbType.Int).Value = descripcionProductoLongitud
                    .Add("@aplicaIVAInicio", SqlDbType.Int).Value = aplicaIVAInicio
                    .Add("@aplicaIVALongitud", SqlDbType.Int).Value = aplicaIVALongitud
                    .Add("@precioFarmaciaInicio", SqlDbType.Int).Value = precioFarmaciaInicio
                    .Add("@precioFarmaciaLongitud", SqlDbType.Int).Value = precioFarmaciaLongitud
                    .Add("@precioPublicoInicio", SqlDbType.Int).Value = precioPublicoInicio
                    .Add("@precioPublicoLongitud", SqlDbType.Int).Value = precioPublicoLongitud
                    .Add("@seguimientoInicio", SqlDbType.Int).Value = seguimientoInicio
                    .Add("@seguimientoLongitud", SqlDbType.Int).Value = seguimientoLongitud
                    .Add("@caducidadInicio", SqlDbType.Int).Value = caducidadInicio
                    .Add("@caducidadLongitud", SqlDbType.Int).Value = caducidadLongitud
                End With
                lcnConexion.ExecSPNonQuery()
            End With
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de integrar el archivo de productos de los proveedores", ex)
        End Try

    End Function

    ''' <summary>
    ''' Each fillDataCatalogoProductos wrapper differs only in the option it passes to
    ''' traeDatosCatalogoProductos, and returns whether the caller's table received rows.
    ''' </summary>
    Public Function fillDataCatalogoProductosCargaPreviaInsercion(ByRef dtProductos As DataTable) As Boolean
        Try
            traeDatosCatalogoProductos(1, dtProductos)
            Return dtProductos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("error al tratar de llenar los datos", ex)

        End Try
    End Function
    Public Function fillDataCatalogoProductosAImportarInsercion(ByRef dtProductos As DataTable) As Boolean
        Try
            traeDatosCatalogoProductos(2, dtProductos)
            Return dtProductos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("error al tratar de llenar los datos", ex)

        End Try
    End Function
    Public Function fillDataCatalogoProductosBaseAImportar(ByRef dtProductos As DataTable) As Boolean
        Try
            traeDatosCatalogoProductos(5, dtProductos)
            Return dtProductos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("error al tratar de llenar los datos", ex)

        End Try
    End Function
    Public Function fillDataCatalogoProductosCargaPreviaActualizacion(ByRef dtProductos As DataTable) As Boolean
        Try
            traeDatosCatalogoProductos(3, dtProductos)
            Return dtProductos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("error al tratar de llenar los datos", ex)

        End Try
    End Function
    Public Function fillDataCatalogoProductosAImportarActualizacion(ByRef dtProductos As DataTable) As Boolean
        Try
            traeDatosCatalogoProductos(4, dtProductos)
            Return dtProductos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("error al tratar de llenar los datos", ex)

        End Try
    End Function

    ''' <summary>
    ''' Runs the catalog delete procedure with option 1 and no code list.
    ''' </summary>
    Public Sub borrarIntegracionProductos()
        Try
            afectaCatalogoProductos(afectarCatalogoProductos.Eliminar, 1, "")

        Catch ex As Exception
            Throw New Exception("error al tratar de borrar los datos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the insert with option 1 and an empty list. integrarCatalogoProductosBase uses option 2
    ''' with the caller's codes.
    ''' </summary>
    Public Function integrarCatalogoProductos() As Boolean
        Try
            afectaCatalogoProductos(afectarCatalogoProductos.Insertar, 1, "")
            Return True
        Catch ex As Exception
            Throw New Exception("error al tratar de Integrar el catálogo de productos", ex)
        End Try
    End Function

    Public Function integrarCatalogoProductosBase(ByVal codigos As String) As Boolean
        Try
            afectaCatalogoProductos(afectarCatalogoProductos.Insertar, 2, codigos)
            Return True
        Catch ex As Exception
            Throw New Exception("error al tratar de Integrar el catálogo de productos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Runs the update procedure with option 1. Like the other integration calls, it returns True
    ''' or throws.
    ''' </summary>
    Public Function actualizarCatalogoProductos() As Boolean
        Try
            afectaCatalogoProductos(afectarCatalogoProductos.Actualizar, 1, "")
            Return True
        Catch ex As Exception
            Throw New Exception("error al tratar de Integrar el catálogo de productos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Chooses the option from existencia: 1 gives option 2, and any other value gives option 1.
    ''' For example, existencia 0 and existencia 2 both run option 1. existencia is still sent as
    ''' its own parameter as well.
    ''' </summary>
    Public Function exportarCatalogoProductos(ByVal codigoDepartamento As Integer, _
                                                   ByVal seguimiento As Byte, _
                                                   ByVal gravaIVA As Byte, _
                                                   ByVal estatus As String, _
                                                   ByVal tipoProducto As String, _
                                                   ByVal existencia As Byte, _
                                                   ByVal caducidad As Byte, _
                                                   ByRef dtProductos As DataTable) As Boolean
        Try
            Dim opcion As Short
            If existencia = 1 Then
                opcion = 2
            Else
                opcion = 1
            End If
            traeDatosCatalogoProductosExportar(codigoDepartamento, _
                                               seguimiento, _
                                               gravaIVA, _
                                               estatus, _
                                               tipoProducto, _
                                               existencia, _
                                               caducidad, _
                                               opcion, _
                                               dtProductos)
            Return dtProductos.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("error al tratar de Exportar el Catálogo de productos", ex)
        End Try
    End Function
#End Region
#End Region
#Region "Propiedades"
    ''' <summary>
    ''' Column positions of the products table, in the same order as the parameters afectarBD sends.
    ''' The first 28 members run from 0 to 27. Rows and columns are indexed with these values, so
    ''' the table's column order must not change.
    ''' </summary>
    Public Enum campo
        codigoProducto
        descripcionProducto
        estatus
        gravaIVA
        codigoFamilia
        codigoSubFamilia
        codigoSsbFamilia
        codigoSssFamilia
        tipoProducto
        codigoLaboratorio
        codigoClasificacionSSA
        sinDescuento
        sinDevolucion
        descomponerPastillero
        paquete
        tiempoAire
        tipoPrecio
        precioFinalVenta
        precioPublicoVenta
        precioFarmaciaCompra
        ultimoCosto
        recalcularOptimo
        codigoUbicacion
        codigoDepartamento
        precioEspecialVenta
        seguimiento
        codigoMensaje
        caducidad
        ' Otros nombres con que las pantallas de caja piden las mismas columnas
        codigo = codigoProducto : prIdProducto = codigoProducto
        descripcion = descripcionProducto : codigoInterno = descripcionProducto
        tieneIva = gravaIVA : Grava_IVA = gravaIVA : precio = gravaIVA
        CostoSinIVA = tipoProducto : resurtible = tipoProducto : agrupadoPor = tipoProducto : prTipoUM = tipoProducto
        precioFinal = precioFinalVenta : precio1 = precioFinalVenta : precioVentaIVA = precioFinalVenta
        precioNormal = precioPublicoVenta : precio2 = precioPublicoVenta
        precioVentaConIVA = precioFarmaciaCompra
        precioEspecial = precioEspecialVenta
        costo = ultimoCosto : costoUnitario = ultimoCosto : costoActual = ultimoCosto
        codigoBarras = codigoMensaje
        controlarInventario = seguimiento
        pedirLoteCaducidad = caducidad : manejaLoteCaducidad = caducidad
        ' Y con que los piden las pantallas de catálogos, compras e inventarios
        estado = estatus : codNumerico = codigoProducto : codRelacionado = codigoProducto
        producto = descripcionProducto : nombre = descripcionProducto : nombreProducto = descripcionProducto
        tasaIVA = gravaIVA : generaIVA = gravaIVA : gravado = gravaIVA
        compuesto = tipoProducto : tipoVenta = tipoProducto : unidadMedida = tipoProducto
        descuento1 = sinDescuento : unidadesCaja = paquete
        precioUno = precioFinalVenta : precioNController = precioEspecialVenta : precioMaximoPublico = precioPublicoVenta
        precioCompraEspecial = precioEspecialVenta : costoPromedio = ultimoCosto : precioCosto = ultimoCosto
        ubicacionInventario = codigoUbicacion : codigoDescripcionDepto = codigoDepartamento : lleva_Seguimiento = seguimiento
        loteCaducidad = caducidad : manejaCaducidad = caducidad : controlarLoteCaducidad = caducidad : unLote = caducidad : lleva_Caducidad = caducidad
    End Enum
    ''' <summary>
    ''' Reads and writes one field of the first product row, by campo position. When the products
    ''' table is empty, both accessors fail with the property message wrapped around the error.
    ''' </summary>
    Default Public Property prUnRegistro(ByVal dato As campo) As Object
        Get
            Try
                Return ldtGeneral.Rows.Item(0).Item(dato)
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As Object)
            Try
                ldtGeneral.Rows.Item(0).Item(dato) = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Replacing the table redirects fillData, limpiarDatos and afectarBD to the new object,
    ''' because they all go through this field.
    ''' </summary>
    Public Property prProductosCodigosDT() As ProductosDS.ProductosCodigosDTDataTable

        Get
            Try
                Return ldtProductosCodigos
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As ProductosDS.ProductosCodigosDTDataTable)
            Try
                ldtProductosCodigos = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The setter is how a caller's supplier-code table joins afectarBD. FillDataProveedoresCodigos
    ''' can fill that same table before the save.
    ''' </summary>
    Public Property prProductosProveedoresCodigosDT() As ProductosDS.ProveedoresCodigosDTDataTable

        Get
            Try
                Return ldtProductosProveedoresCodigos
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As ProductosDS.ProveedoresCodigosDTDataTable)
            Try
                ldtProductosProveedoresCodigos = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Setting a new table replaces ldtGeneral, which fillData, afectarBD and the default property
    ''' all use.
    ''' </summary>
    Public Property prProductosDT() As ProductosDS.ProductosDTDataTable
        Get
            Try
                Return ldtGeneral
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As ProductosDS.ProductosDTDataTable)
            Try
                ldtGeneral = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' Gives screens the combo table that fillDataComboMensaje fills. A new table set here is the
    ''' one the next fill clears and reloads.
    ''' </summary>
    Public Property prProductosMensajesDT() As ProductosDS.MensajesDTDataTable
        Get
            Try
                Return ldtProductosMensajes
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal Value As ProductosDS.MensajesDTDataTable)
            Try
                ldtProductosMensajes = Value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property
    ''' <summary>
    ''' The table set here is the one that fillDataListado clears and refills and that
    ''' hayDatosListado checks.
    ''' </summary>
    Public Property prProductosListadoDT() As ProductosDS.ListadoConsultaDTDataTable
        Get
            Try
                Return ldtProductosListado
            Catch ex As Exception
                Throw New Exception("Error al tratar de leer la propiedad.", ex)
            End Try
        End Get
        Set(ByVal value As ProductosDS.ListadoConsultaDTDataTable)
            Try
                ldtProductosListado = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Write-only twin of the prProductosCodigosDT setter. Both replace the same field.
    ''' </summary>
    Public WriteOnly Property prDTProductosCodigos() As ProductosDS.ProductosCodigosDTDataTable
        Set(ByVal value As ProductosDS.ProductosCodigosDTDataTable)
            Try
                ldtProductosCodigos = value
            Catch ex As Exception
                Throw New Exception("Error al tratar de asignar a la propiedad.", ex)
            End Try
        End Set
    End Property


#End Region

End Class
