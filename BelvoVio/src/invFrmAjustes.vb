' Captures an inventory adjustment for the configured branch, either as an entry or as an exit,
' and then saves it. Product codes typed into txtConsulta, or picked from the quick search grid,
' are parsed by lClsBase and passed to ValidaProducto. ValidaProducto adds, updates or deletes
' rows in InventariosDS.productosAjusteDT. For products that require lots and expiry,
' agregarLotesCaducidad opens a capture dialog, and the rows it returns are kept in
' ldtExistenciasLote. Both tables are keyed by codigoRelacionado, and Limpiar clears them
' together. Guardar merges the rows per internal product, validates lots and stock, and writes
' everything in one database transaction that is rolled back on failure.
Imports System.ComponentModel
Imports Infragistics.Win
Imports Torvavan.TI.CalleRo
Imports ModuloInventarios

Public Class invFrmAjustes
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Catalog access object. InicializaObjetos replaces it after every capture, and callers read
    ''' prUnRegistro or prProductosCodigosDT right after their own fillData call, because each load
    ''' overwrites the previous record.
    ''' </summary>
    Dim lClsProductos As ModuloCatalogos.Productos
    Dim lClsInventarios As ModuloInventarios.Inventarios
    Private lClsInventariosLote As ModuloInventarios.InventariosLote
    Dim ldsProductos As ModuloCatalogos.ProductosDS
    ''' <summary>
    ''' Delete mode flag. The Delete key or btnSupr sets it on an empty capture box, and while it is
    ''' True the next Enter removes the code instead of adding it. InicializaObjetos clears it, so
    ''' it lasts for one capture only.
    ''' </summary>
    Dim lSuprimeProducto As Boolean
    ''' <summary>
    ''' Number of decimals passed to lClsBase.ObtieneValores and used to build the zero total shown
    ''' after the last row is removed; with 3 the label reads "0.000".
    ''' </summary>
    Dim lDecimales As Short = 3
    Dim lCodigoProducto As Integer
    ''' <summary>
    ''' Lots captured for the whole adjustment, one or more rows per codigoRelacionado. It is filled
    ''' only through agregarLotesCaducidad and is sent to GuardaMovimientosDeInventario together
    ''' with the detail.
    ''' </summary>
    Dim ldtExistenciasLote As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable


    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal Cnf As ModuloCatalogos.ConfiguracionGeneral)
        ' The connection is handed to the base form, which exposes it as lcnConexion for the later
        ' transaction.
        MyBase.New(cn)
        Try
            'Llamada necesaria para el diseñador.
            InitializeComponent()
            ' The configuration must be assigned before the product listing is loaded, because
            ' that load reads the branch code from it.
            lClsConfiguracionGeneral = Cnf
            lClsProductos = New ModuloCatalogos.Productos(cn)
            lClsInventarios = New ModuloInventarios.Inventarios(cn)
            Me.lClsInventariosLote = New ModuloInventarios.InventariosLote(cn)
            ' Loads the product listing once into ldtlistadoProductos, the table the quick search
            ' grid shows when "?" is typed.
            lClsProductos.FillDataListadoProductos(0, 1, lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)
            ldsProductos = New ModuloCatalogos.ProductosDS
            ' The lot table must exist before Nuevo runs, because Limpiar clears it.
            Me.ldtExistenciasLote = New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
            MuestraEtiquetaResaltada(Me.lblTotalPiezas, cnfFrmBase.AlineacionTexto.Derecha)
            Me.Nuevo()
        Catch ex As Exception
            Throw New Exception("Error en el constructor", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Public entry point that resets the screen; it is called on load, by btnNuevo or F2, and
    ''' after a successful save.
    ''' </summary>
    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form back in entry mode with an empty capture. Both the product rows and the lot
    ''' rows are cleared, so no lot survives without its product row. InicializaObjetos also leaves
    ''' delete mode and resets the mode button colors.
    ''' </summary>
    Private Sub Limpiar()
        Try
            Me.txtConsulta.Value = ""
            Me.rbEntrada.Checked = True
            lblTotalPiezas.Text = "0"
            Me.txtObservaciones.Text = ""
            Me.InicializaObjetos()
            InventariosDS.productosAjusteDT.Rows.Clear()
            Me.ldtExistenciasLote.Rows.Clear()
            Me.ldtExistenciasLote.Rows.Clear()
            Me.lClsInventariosLote.limpiarDatos()

            txtConsulta.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns one parsed capture into a change of productosAjusteDT and reports the outcome to the
    ''' calling key or grid handler. The code is resolved first. In delete mode the row is removed;
    ''' otherwise the product is loaded, its average cost is read from today's movements, and the
    ''' row is added or updated. Adding or updating a row may open the lot dialog. Every path that
    ''' changes the table recomputes the piece total.
    ''' </summary>
    Private Function ValidaProducto(ByVal codigoRelacionado As String, ByVal cantidadArticulos As Double, ByVal precioVenta As Double, ByVal porcentajeDescuento As Double) As RespuestaValidaproducto
        Dim dtExistencias As DataTable
        Dim intCodigoInterno As Integer
        Dim tipoPrecio As String
        Dim drProductos() As InventariosDS.productosAjusteDTRow
        Dim drProducto As InventariosDS.productosAjusteDTRow
        Dim DrProductosVista() As InventariosDS.productosAjusteDTRow
        Dim result As DialogResult
        Dim DrGuarda As InventariosDS.MovimientosInventarioDetDTRow()
        Dim costoUnitario As Double
        Dim res As ModuloInventarios.Inventarios.RespuestaTraerDatos
        Dim porcentajeIVAProducto As Double
        Dim costoProducto As Double
        Dim unidad As Double

        Try
            dtExistencias = New DataTable
            Dim productoNoEmpaquetado As Boolean = False
            Dim precioProductoNoEmpaquetado As Boolean = False
            Dim precioProductoEmpaquetado As Double = 0
            Dim costoProductoNoEmpaquetado As Double = 0
            Dim existeProductoNoEmpaquetado As Boolean = False
            Dim codigoRelacionadoAux As String = ""
            ' An empty code shows a message and changes nothing.
            If codigoRelacionado = "" Then
                mostrarMensaje(cnfFrmMensajes.titulosMensaje.NoSeCapturoCodigoProducto)
                Return RespuestaValidaproducto.NoSeCapturoCodigoProducto
            Else
                codigoRelacionadoAux = codigoRelacionado
                ' Sets intCodigoInterno and unidad through ByRef. It returns "" when the code is
                ' unknown, leaving both at 0.
                codigoRelacionado = Me.RegresaCodigoRelacionado(codigoRelacionado, intCodigoInterno, unidad)
                If Me.lSuprimeProducto Then
                    ' When resolution fails in delete mode, the code exactly as typed is used
                    ' instead, so a captured row can still be removed by its literal code.
                    If codigoRelacionado = "" Then
                        codigoRelacionado = codigoRelacionadoAux
                    End If
                    ' Se esta suprimiendo un producto
                    If Not Me.EliminaProducto(codigoRelacionado) Then

                        Return RespuestaValidaproducto.ProductoEliminadoError
                    Else
                        ' With no rows left, the total is built from lDecimales instead of being
                        ' computed; for example, 3 decimals give "0" plus ".000".
                        If Me.InventariosDS.productosAjusteDT.Rows.Count = 0 Then
                            Me.lblTotalPiezas.Text = Format(0, "#####0") & IIf(Me.lDecimales > 0, "." & StrDup(Me.lDecimales, "0"), "")
                        Else
                            Me.Totales("P")
                        End If
                        Return RespuestaValidaproducto.ProductoEliminadoOK
                    End If
                Else
                    Me.ldsProductos = New ModuloCatalogos.ProductosDS

                    ' intCodigoInterno is 0 when the code did not resolve, so hayDatos decides
                    ' whether the product exists.
                    lClsProductos.fillData(intCodigoInterno)
                    If Not lClsProductos.hayDatos Then
                        mostrarMensaje(cnfFrmMensajes.titulosMensaje.CodigoProductoNoExiste)
                        Return RespuestaValidaproducto.CodigoProductoNoExiste
                    Else
                        ' A quantity whose text contains a decimal point, such as 1.5, is accepted
                        ' only for products whose tipoVenta is "G". Other products are rejected
                        ' before any row is touched.
                        If cantidadArticulos.ToString.Contains(".") Then
                            If Me.lClsProductos.prUnRegistro(lClsProductos.campo.tipoVenta) <> "G" Then
                                Return RespuestaValidaproducto.ProductoNoEsGranel
                            End If
                        End If

                        drProductos = Me.ProductoCapturado(codigoRelacionado)
                        porcentajeIVAProducto = 0


                        ' Queries today's movements for this product and branch. The costoPromedio
                        ' of the first row becomes the unit cost of a new row, or 0 when there are
                        ' no movements.
                        dtExistencias = lClsInventarios.ConsultaMovimientos(lClsConfiguracionGeneral.prCodigoSucursal, intCodigoInterno, Now().Date, Now().Date, 0, ModuloInventarios.Inventarios.TraeDatosInventario.undProducto, res)

                        If dtExistencias.Rows.Count > 0 Then
                            costoProducto = dtExistencias.Rows(0)("costoPromedio")
                        Else
                            costoProducto = 0
                        End If

                        porcentajeIVAProducto = lClsProductos.prUnRegistro(17)
                        ' A missing quantity counts as one piece.
                        If cantidadArticulos = 0 Then
                            cantidadArticulos = 1
                        End If
                        With Me.lClsBase
                            drProductos = Me.ProductoCapturado(codigoRelacionado)
                            ' VB evaluates And before Or, so this reads as: "*" typed with no
                            ' quantity parsed, or "$" typed with no price parsed. In that case the
                            ' function leaves with the enum's default value (ProductoAgregadoOK)
                            ' and does not change the grid or the totals.
                            If .prCantidad = 0 And InStr(Me.txtConsulta.Text, "*", CompareMethod.Text) > 0 Or .prPrecio = 0 And InStr(Me.txtConsulta.Text, "$", CompareMethod.Text) > 0 Then
                                Exit Function
                            Else
                                ' Plain code with no modifiers. An existing row grows by 1 (the
                                ' additive overload), and a new row starts at 1. For example,
                                ' scanning the same code three times gives a quantity of 3.
                                If .prCantidad = 0 And .prPorcentajeDescuento = 0 And .prPrecio = 0 And Me.lClsBase.TieneCaracteresEspeciales(txtConsulta.Text) = False Then
                                    If drProductos.Length > 0 Then
                                        drProducto = drProductos(0)
                                        Me.ActualizaProducto(1, CShort(unidad), drProducto)
                                    Else
                                        drProducto = Me.InventariosDS.productosAjusteDT.NewRow
                                        Me.AgregaProducto(codigoRelacionado, lClsProductos.prUnRegistro(1), intCodigoInterno, drProducto, 1, CShort(unidad), costoProducto)
                                    End If
                                ElseIf (.prCantidad <> 0 And .prPorcentajeDescuento = 0 And .prPrecio = 0) Or InStr(Me.txtConsulta.Text, "*", CompareMethod.Text) > 0 Then
                                    If drProductos.Length > 0 Then
                                        drProducto = drProductos(0)
                                        Me.ActualizaProducto(drProducto, cantidadArticulos)
                                    Else
                                        drProducto = Me.InventariosDS.productosAjusteDT.NewRow
                                        Me.AgregaProducto(codigoRelacionado, lClsProductos.prUnRegistro(1), intCodigoInterno, drProducto, cantidadArticulos, CShort(unidad), costoProducto)
                                    End If
                                End If
                            End If
                        End With
                        Me.Totales("P")
                        Return RespuestaValidaproducto.ProductoAgregadoOK
                    End If
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar el producto.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Resolves a typed code through the product codes table using the first matching row. It
    ''' returns that row's codigoRelacionado and sets the internal product code and the units per
    ''' code through ByRef. When nothing matches it returns "" and leaves the ByRef values
    ''' unchanged.
    ''' </summary>
    Private Function RegresaCodigoRelacionado(ByVal codigoRelacionado As String, ByRef codigoInterno As Integer, ByRef unidad As Double) As String
        Dim dr As ModuloCatalogos.ProductosDS.ProductosCodigosDTRow
        Try
            If Me.lClsProductos.FillDataProductosCodigos(codigoRelacionado, ldsProductos.ProductosCodigosDT, 4) Then
                ' Shares the filled table with lClsProductos so that HayDatosProductosCodigos
                ' checks the rows just loaded.
                Me.lClsProductos.prProductosCodigosDT = Me.ldsProductos.ProductosCodigosDT
                If Me.lClsProductos.HayDatosProductosCodigos Then
                    dr = Me.ldsProductos.ProductosCodigosDT.Rows(0)
                    codigoInterno = dr.codigoProducto
                    unidad = dr.unidad
                    Return dr.codigoRelacionado
                End If
            End If
            Return ""
        Catch ex As Exception
            Throw New Exception("Error al tratar de determinar el código relacionado", ex)
        End Try
    End Function

    ''' <summary>
    ''' Removes the first product row with this code, and returns True only if such a row existed.
    ''' Every lot row for the code is removed either way, so stale lots do not reach the save.
    ''' </summary>
    Private Function EliminaProducto(ByVal codigoRelacionado As String) As Boolean
        Dim siEliminado As Boolean
        Dim dr As InventariosDS.productosAjusteDTRow
        Dim drProductos() As InventariosDS.productosAjusteDTRow
        Dim drExistenciasLote() As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow
        Try
            siEliminado = False
            With Me.InventariosDS.productosAjusteDT
                'Determinamos dentro del DT si ya esta el producto en proceso de captura
                drProductos = .Select("codigoRelacionado = '" & codigoRelacionado & "'")
                If drProductos.Length > 0 Then
                    'Obtenemos el registro del producto en proceso de captura
                    dr = drProductos(0)
                    ' Rows in this table are added and never accepted, so Delete takes them out of
                    ' the table at once, and the later Rows.Count no longer includes them.
                    dr.Delete()
                    siEliminado = True
                End If
            End With

            With Me.ldtExistenciasLote
                drExistenciasLote = .Select("codigoRelacionado = '" & codigoRelacionado & "'")
                Dim i As Integer
                For i = 0 To drExistenciasLote.Length - 1
                    drExistenciasLote(i).Delete()
                Next

                ' Lot rows were accepted when they were imported, so Delete only marks them.
                ' AcceptChanges is what actually removes them before the next Select on this
                ' table.
                .AcceptChanges()
            End With

            Return siEliminado
        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar el producto.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the captured rows for a code; the array is empty when the code is not in the grid
    ''' yet.
    ''' </summary>
    Private Function ProductoCapturado(ByVal codigoRelacionado As String) As InventariosDS.productosAjusteDTRow()
        Try
            With Me.InventariosDS.productosAjusteDT
                'Determinamos dentro del DT si ya esta el producto en proceso de captura
                Return .Select("codigoRelacionado = '" & codigoRelacionado & "'")
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar si el producto ya esta validado.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows the sum of cantidad over rows that have a code, using a three-place fraction mask.
    ''' Compute returns DBNull when no row matches, which is shown as a formatted zero.
    ''' </summary>
    Private Sub Totales(ByVal tipoPrecio As String)
        Try
            Dim dt As DataTable
            Dim strFiltro As String = ""

            Dim strBuscar As String = ""

            strFiltro = "codigoRelacionado <> ''"
            strBuscar = "codigoRelacionado <> ''"
            dt = Me.InventariosDS.productosAjusteDT.Copy
            If Not IsDBNull(Me.InventariosDS.productosAjusteDT.Compute("Sum(cantidad)", strBuscar)) Then
                Me.lblTotalPiezas.Text = Format(Me.InventariosDS.productosAjusteDT.Compute("Sum(cantidad)", strBuscar), "#####0.##0")
            Else
                Me.lblTotalPiezas.Text = Format(0, "#####0.##0")
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los totales.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Additive overload, used for repeated plain scans: cantidad is added to the row. Lot capture
    ''' is then reopened for the new total, so the lots can be recaptured to match it.
    ''' </summary>
    Private Sub ActualizaProducto(ByVal cantidad As Double, ByVal unidad As Short, ByRef DRProductos As InventariosDS.productosAjusteDTRow)
        Try
            With DRProductos
                .cantidad += cantidad
                Dim caducidad As Boolean = False
                ' The row has to be updated before this call, because the dialog receives the
                ' quantity already stored in the row.
                agregarLotesCaducidad(DRProductos.codigoProducto, DRProductos.codigoRelacionado, CDbl(DRProductos.cantidad), Me.rbEntrada.Checked, caducidad)
            End With

        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar el producto.", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Fills a row taken from productosAjusteDT.NewRow and adds it to the table. Lot capture is
    ''' then requested for the quantity given here.
    ''' </summary>
    Private Sub AgregaProducto(ByVal codigoRelacionado As String, ByVal descripcion As String, ByVal codigoProducto As Integer, ByRef DRProductos As InventariosDS.productosAjusteDTRow, ByVal cantidad As Double, ByVal unidad As Short, ByVal costoUnitario As Double)
        Try
            With DRProductos
                .codigoRelacionado = codigoRelacionado
                .codigoProducto = codigoProducto
                .descripcion = descripcion

                .cantidad = cantidad
                .costoUnitario = costoUnitario
                .unidad = unidad
            End With
            Me.InventariosDS.productosAjusteDT.AddproductosAjusteDTRow(DRProductos)
            Dim caducidad As Boolean = False
            ' Entry or exit mode is read from the radio button at the moment of capture and passed
            ' on to the lot dialog.
            agregarLotesCaducidad(codigoProducto, codigoRelacionado, cantidad, rbEntrada.Checked, caducidad)
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar un producto.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replacing overload, used when an explicit quantity was captured. The stored quantity becomes
    ''' cantidad, and lots are recaptured for it.
    ''' </summary>
    Private Sub ActualizaProducto(ByRef DRProductos As InventariosDS.productosAjusteDTRow, ByVal cantidad As Double)
        Try
            DRProductos.cantidad = cantidad

            Dim caducidad As Boolean = False
            agregarLotesCaducidad(DRProductos.codigoProducto, DRProductos.codigoRelacionado, CDbl(DRProductos.cantidad), rbEntrada.Checked, caducidad)
        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar el producto.", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Runs after every Enter capture and on reset. It gives a fresh catalog object and dataset,
    ''' leaves delete mode, and sets both mode buttons back to normal color; a red button marks an
    ''' active mode.
    ''' </summary>
    Private Sub InicializaObjetos()
        Try
            Me.lClsProductos = New ModuloCatalogos.Productos(Me.lcnConexion)
            Me.ldsProductos = New ModuloCatalogos.ProductosDS
            Me.lSuprimeProducto = False
            Me.btnCantidad.ForeColor = System.Drawing.SystemColors.ControlText
            Me.btnSupr.ForeColor = System.Drawing.SystemColors.ControlText
        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar los objetos.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the adjustment. It needs at least one row and a Yes confirmation. The return value is
    ''' False when lot validation fails; the other exits that happen before the commit also yield
    ''' False, since that is the Boolean default.
    ''' </summary>
    Private Function Guardar() As Boolean
        Dim result As DialogResult
        Dim strRecepcion As String
        Dim numeroDetalle As Short
        Dim dtMovimientosDet As InventariosDS.MovimientosInventarioDetDTDataTable
        Dim drMovimientosDet() As InventariosDS.MovimientosInventarioDetDTRow
        Dim drProducto As InventariosDS.productosAjusteDTRow
        Dim TipoEntradaSalida As ModuloInventarios.InventariosLote.uTipoMovimiento
        Dim dataRowMovimiento As DataRow
        Dim tipoMovimiento As Inventarios.TipoMovimiento
        Dim Fecha As String
        Dim numeroSerie As String
        Dim numeroPoliza As String
        Dim transaccionAbierta As Boolean = False

        Try
            strRecepcion = ""
            Fecha = ""
            numeroDetalle = 0
            dtMovimientosDet = New InventariosDS.MovimientosInventarioDetDTDataTable
            Dim NumeroFechaSesionKardex As String = ""
            If Me.InventariosDS.productosAjusteDT.Rows.Count > 0 Then
                result = mostrarMensaje(cnfFrmMensajes.titulosMensaje.ConfirmarGuardarAjustes)
                If result <> System.Windows.Forms.DialogResult.Yes Then
                    Exit Function
                End If
                numeroDetalle = 0

                ' Merges the grid rows into one detail row per codigoProducto, converting each
                ' quantity to base units. For example, 2 rows of a code with unidad 12 plus 3 of a
                ' code with unidad 1 for the same product give a single detail with 27.
                For Each drProducto In InventariosDS.productosAjusteDT
                    Dim drProducto1 As InventariosDS.productosAjusteDTRow = drProducto
                    drMovimientosDet = dtMovimientosDet.Select("codigoProducto = " & drProducto.codigoProducto & "")

                    If drMovimientosDet.Length > 0 Then
                        drMovimientosDet(0).cantidad += drProducto.cantidad * drProducto.unidad
                    Else
                        ' A first occurrence captured in a unit other than 1 is reloaded by code.
                        ' Its detail row takes the code from the first row of
                        ' prProductosCodigosDT, and if that load fails no detail row is added.
                        If drProducto1.unidad <> 1 Then
                            If Me.lClsProductos.fillData(drProducto1.codigoRelacionado) Then
                                dtMovimientosDet.AddMovimientosInventarioDetDTRow(drProducto1.codigoProducto, Me.lClsProductos.prProductosCodigosDT(0).codigoRelacionado, numeroDetalle, (drProducto1.cantidad * drProducto1.unidad), CDbl(drProducto1.costoUnitario))
                                dtMovimientosDet.AcceptChanges()
                                ' numeroDetalle numbers the detail rows consecutively from 0, in
                                ' order of first appearance.
                                numeroDetalle = numeroDetalle + 1
                            End If
                        Else
                            dtMovimientosDet.AddMovimientosInventarioDetDTRow(drProducto1.codigoProducto, drProducto1.codigoRelacionado, numeroDetalle, (drProducto1.cantidad * drProducto1.unidad), CDbl(drProducto1.costoUnitario))
                            dtMovimientosDet.AcceptChanges()
                            numeroDetalle = numeroDetalle + 1
                        End If
                    End If
                    drProducto1 = Nothing
                Next

                'Realizamos las validaciones adicionales para el manejo de los lotes y la caducidad
                If Not Me.validaLotesCaducidad Then
                    Return False
                End If
                If Me.rbEntrada.Checked Then
                    tipoMovimiento = Inventarios.TipoMovimiento.AjusteEntrada
                    TipoEntradaSalida = ModuloInventarios.InventariosLote.uTipoMovimiento.entrada
                ElseIf rbSalida.Checked Then
                    tipoMovimiento = Inventarios.TipoMovimiento.AjusteSalida
                    TipoEntradaSalida = ModuloInventarios.InventariosLote.uTipoMovimiento.salida
                    ' Stock is checked only for exits, and only when the configuration does not
                    ' allow negative stock.
                    If lClsConfiguracionGeneral.prExistenciaNegativo = False Then
                        If Not ValidaExistencia() Then Exit Function
                    End If

                End If

                ' transaccionAbierta tracks whether the transaction is open, so the Catch rolls
                ' back only when this code opened the transaction and has not already closed it.
                lcnConexion.BeginTran()
                transaccionAbierta = True

                If Not lClsInventarios.GuardaMovimientosDeInventario(lClsConfiguracionGeneral.prCodigoSucursal, tipoMovimiento, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, txtObservaciones.Text, dtMovimientosDet, Me.ldtExistenciasLote, TipoEntradaSalida) Then
                    lcnConexion.RollbackTran()
                    transaccionAbierta = False
                    Throw New Exception("Error al tratar de guardar las existencias del producto")
                End If

                ' Commits only after the movement and its lots were written through the same
                ' connection; the screen is then reset for a new adjustment.
                lcnConexion.CommitTran()
                transaccionAbierta = False

                mostrarMensaje(cnfFrmMensajes.titulosMensaje.MovimientoGuardadoOK)
                Me.Nuevo()
            Else
                mostrarMensaje(cnfFrmMensajes.titulosMensaje.ErrorGrabacionJustificarnoCapturado)
                Me.txtConsulta.Focus()
            End If
        Catch ex As Exception
            If transaccionAbierta Then
                lcnConexion.RollbackTran()
            End If
            ' Any failure, including the rollback path above, leaves as a new exception wrapping
            ' the original; btnGuardar_Click shows it.
            Throw New Exception("", ex)
        End Try
    End Function

    ''' <summary>
    ''' Asks for lots and expiry for one code when the product manages expiry, the configuration
    ''' asks for lots, and negative stock is not allowed. The ByRef caducidad reports whether that
    ''' rule applied. It returns True only when the dialog left lot rows. When the product does not
    ''' load or the rule does not apply it returns False, and when the product does not load
    ''' caducidad is not touched.
    ''' </summary>
    Private Function agregarLotesCaducidad(ByVal codigoProducto As Integer, ByVal codigoRelacionado As String, ByVal cantidad As Double, ByVal entrada As Boolean, Optional ByRef caducidad As Boolean = False) As Boolean
        Dim drExistenciasLote() As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow
        Dim clsProductos As ModuloCatalogos.Productos
        ' This local table shadows the field of the same name. Unqualified uses mean the per-call
        ' copy handed to the dialog, and Me. refers to the form-wide lot table.
        Dim ldtExistenciasLote As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
        Dim lTipoMovimiento As invFrmCapturaLoteCaducidad.uTipoMovimiento
        Dim i, j, k As Integer
        Dim cantidadExistenciaTotal As Double
        Try
            clsProductos = New ModuloCatalogos.Productos(Me.lcnConexion)
            ldtExistenciasLote = New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
            cantidadExistenciaTotal = 0
            If entrada Then
                lTipoMovimiento = invFrmCapturaLoteCaducidad.uTipoMovimiento.entrada
            Else : lTipoMovimiento = invFrmCapturaLoteCaducidad.uTipoMovimiento.salida
            End If
            If clsProductos.fillData(codigoProducto) Then
                'Primer verificación de lotes
                'Revisamos si el producto maneja caducidad y coincide con la configuración general
                If clsProductos.prUnRegistro(clsProductos.campo.manejaCaducidad) And lClsConfiguracionGeneral.prPedirLoteCaducidad And lClsConfiguracionGeneral.prExistenciaNegativo = False Then
                    caducidad = True

                    'Con el código del laboratorios obtenemos todos los lotes relacionados
                    drExistenciasLote = Me.ldtExistenciasLote.Select("codigoRelacionado='" & codigoRelacionado.Trim & "'")

                    For i = 0 To drExistenciasLote.Length - 1
                        cantidadExistenciaTotal += drExistenciasLote(i).existenciaActual
                    Next

                    For j = 0 To drExistenciasLote.Length - 1
                        'si la cantidad de existencia total es mayor a la existencia actual del sistema la cantidad agregada será 0
                        If cantidadExistenciaTotal > cantidad Then
                            drExistenciasLote(j).existenciaActual = 0
                        End If
                        ldtExistenciasLote.ImportRow(drExistenciasLote(j))
                        drExistenciasLote(j).Delete()
                    Next

                    ' Removes the moved rows for good. Without this, the old lots would stay
                    ' beside the ones the dialog returns.
                    Me.ldtExistenciasLote.AcceptChanges()

                    'Capturamos los lotes y caducidad
                    Dim fCptLotes As New invFrmCapturaLoteCaducidad(Me.lcnConexion, Me.lClsConfiguracionGeneral, codigoProducto, codigoRelacionado, cantidad, clsProductos.prUnRegistro(clsProductos.campo.nombre).Trim, lTipoMovimiento, ldtExistenciasLote, "", "")
                    fCptLotes.ShowInTaskbar = False
                    ' The dialog is modal, so the copy back below runs only after it closes, with
                    ' whatever the dialog left in the local table.
                    fCptLotes.ShowDialog(Me.ParentForm)

                    'Por cada lote en el dt agregamos un lote
                    For k = 0 To ldtExistenciasLote.Rows.Count - 1
                        Me.ldtExistenciasLote.ImportRow(ldtExistenciasLote(k))
                    Next
                    Me.ldtExistenciasLote.AcceptChanges()
                Else
                    caducidad = False
                End If
            End If

            Return ldtExistenciasLote.Rows.Count > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de agregar los lotes Caducidad", ex)
        End Try
    End Function

    ''' <summary>
    ''' Runs before saving. It captures lots for any row that has none yet, and stops with a message
    ''' when a product that needs lots ends up without any. For exits, it then checks each captured
    ''' lot against the stock of that lot.
    ''' </summary>
    Private Function validaLotesCaducidad() As Boolean
        'dt de existencias por lote de caducidad
        Dim drExistenciasLote() As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTRow
        Dim errorCaducidad As Boolean = False
        Dim cantidadExistenciaTotal As Double
        Dim Unidad As Short
        Dim i, j, k As Integer
        Dim drProducto As InventariosDS.productosAjusteDTRow()
        Dim descripcion As String
        Try
            'Terminamos de agregar los lotes que aun no han sido capturados desde la captura de datos
            For i = 0 To Me.InventariosDS.productosAjusteDT.Rows.Count - 1
                With Me.InventariosDS.productosAjusteDT.Item(i)
                    If Me.ldtExistenciasLote.Select("codigoRelacionado='" & Me.InventariosDS.productosAjusteDT.Item(i).codigoRelacionado.Trim & "'").Length = 0 Then
                        ' agregarLotesCaducidad returns False both when a product needs no lots
                        ' and when lots are missing; errorCaducidad tells the two apart.
                        If Not Me.agregarLotesCaducidad(.codigoProducto, .codigoRelacionado, .cantidad, Me.rbEntrada.Checked, errorCaducidad) Then
                            If errorCaducidad Then
                                'mostramos el mensaje que indica que no se capturo todos los lotes
                                mostrarMensaje(cnfFrmMensajes.titulosMensaje.ErrorLoteCaducidadIncompleto)
                                Return False
                            End If
                        End If
                    End If
                End With
            Next

            'Validamos la existencia del lote, para la salida
            If Me.rbSalida.Checked Then
                For i = 0 To Me.ldtExistenciasLote.Rows.Count - 1
                    With Me.ldtExistenciasLote.Item(i)
                        'Validamos que el lote exista y que la existencia por lote sea correcta con la cantidad movida
                        If Me.lClsInventariosLote.fillData(.codigoProducto, .codigoRelacionado, .codigoSucursal, .numeroLote, .fechaCaducidad) Then
                            'Obtenemos todos los lotes duplicados del producto
                            drExistenciasLote = Me.ldtExistenciasLote.Select("codigoProducto = " & .codigoProducto.ToString & " AND numeroLote='" & .numeroLote & "'")

                            'Validamos la existencia con la cantidad del producto
                            cantidadExistenciaTotal = 0


                            'Generamos la cantidad usada de los lotes y la unidad
                            For j = 0 To drExistenciasLote.Length - 1
                                With drExistenciasLote(j)
                                    Unidad = 1
                                    If Me.lClsProductos.fillData(.codigoRelacionado) Then
                                        Unidad = Me.lClsProductos.prProductosCodigosDT(0).unidad
                                    End If
                                    cantidadExistenciaTotal += CDbl(.existenciaActual * Unidad)
                                End With
                            Next

                            If cantidadExistenciaTotal > Me.lClsInventariosLote.prExistenciaActual Then
                                ' The product name shown comes from the last code loaded in the
                                ' loop above.
                                Me.mostrarMensaje("No hay existencia suficiente del lote '" & .numeroLote & "' del producto '" & Me.lClsProductos.prUnRegistro(lClsProductos.campo.nombre).ToString & "' para la salida, verificar la captura de lotes", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Return False
                            End If
                        Else
                            descripcion = ""
                            ' The description is taken from the grid row when there is one;
                            ' otherwise the message shows an empty product name.
                            drProducto = Me.InventariosDS.productosAjusteDT.Select("codigoProducto=" & .codigoProducto)
                            If drProducto.Length > 0 Then
                                descripcion = drProducto(0).descripcion
                            End If
                            Me.mostrarMensaje("No existe el lote '" & .numeroLote & "' para la salida del producto '" & descripcion & "', verificar la captura de lotes", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Return False
                        End If
                    End With
                Next
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Error al validar los lotes y caducidad", ex)
        End Try
    End Function

    ''' <summary>
    ''' Form-level shortcuts: F5 switches between entry and exit and returns to capture, F12 saves,
    ''' and F2 starts a new adjustment. Any error is shown instead of being thrown.
    ''' </summary>
    Public Sub invFrmAjustes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode

                Case Keys.F5
                    If rbEntrada.Checked Then
                        rbSalida.Checked = True
                        txtConsulta.Focus()
                    Else
                        rbEntrada.Checked = True
                        txtConsulta.Focus()
                    End If

                Case Keys.F12 ''_______________________________GUARDAR ENTRADA SALIDA
                    Me.btnGuardar_Click(sender, e)
                Case Keys.F2 ''_______________________________Nuevo
                    Me.btnNuevo_Click(sender, e)

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen again when the form is shown; an exception here is discarded.
    ''' </summary>
    Private Sub invFrmAjustes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Nuevo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rbEntrada_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEntrada.CheckedChanged
        Try

            ' Both radio buttons pass the changed control to the base form's shared handler.
            RadioButtonJanusChecked(CType(sender, Janus.Windows.EditControls.UIRadioButton))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub rbSalida_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSalida.CheckedChanged
        Try
            RadioButtonJanusChecked(CType(sender, Janus.Windows.EditControls.UIRadioButton))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtConsulta_validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtConsulta.Validating
    End Sub

    ''' <summary>
    ''' Typing "?" opens the quick search grid over the product listing. It searches
    ''' codigoRelacionado and filters on descripcionProducto. Backspace can end the quantity, price
    ''' or delete modes.
    ''' </summary>
    Private Sub txtConsulta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConsulta.KeyPress
        Try
            If e.KeyChar = "?" Then
                Me.GridConsultaRapidaColumnaBusqueda = "codigoRelacionado"
                Me.GridConsultaRapidaColumnaFiltro = "descripcionProducto"
                Me.EntradaDatosConsultaRapida = sender.Name
                Me.GridConsultaRapidaDT = Me.ldtlistadoProductos
                FormatoGridConsultaRapidaProductos()
                Me.grdConsultaRapida.Visible = True
                ' The grid is focused briefly so that its current row can be set to 0. Focus then
                ' goes back to the capture box with the caret after the text.
                Me.grdConsultaRapida.Focus()
                Me.grdConsultaRapida.Row = 0
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length
            End If
            If e.KeyChar = Chr(Keys.Back) Then
                ' Erasing a trailing "$", "*" or "%" removes that modifier, so the modes are
                ' reset.
                If Strings.Right(txtConsulta.Text, 1) = "$" Or Strings.Right(txtConsulta.Text, 1) = "*" Or Strings.Right(txtConsulta.Text, 1) = "%" Then
                    Me.InicializaObjetos()
                End If
                If Me.lSuprimeProducto Then
                    ' In delete mode, erasing the last remaining character also leaves delete
                    ' mode.
                    If txtConsulta.Text.Trim.Length = 1 Then
                        Me.InicializaObjetos()
                    End If
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Main capture handler. Delete toggles delete mode, F4 to F8 apply the quantity and price
    ''' modifiers through lClsBase, and Enter submits the capture to ValidaProducto and resets the
    ''' modes afterwards.
    ''' </summary>
    Private Sub txtConsulta_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtConsulta.PreviewKeyDown
        Dim textoAux As String
        Dim strCodigo As String
        Dim respuesta As RespuestaValidaproducto
        Dim i As Integer
        Try

            ' AvanzarControlEnter is turned off in both branches so that Enter never moves focus
            ' by itself. Only an empty capture sends the user on to the observations.
            If e.KeyCode = Keys.Enter And Me.txtConsulta.Value.ToString.Length = 0 Then
                Me.AvanzarControlEnter = False
                Me.txtObservaciones.Focus()

            Else
                Me.AvanzarControlEnter = False
            End If

            If Me.txtConsulta.Text = "?" And e.KeyCode = Keys.F4 Then
                Exit Sub
            End If

            ' On an empty box, the first Delete turns delete mode on and marks the button red. A
            ' second Delete on the empty box turns it off.
            If e.KeyCode = Keys.Delete And txtConsulta.Text.Trim.Length = 0 And Me.lSuprimeProducto = False Then
                Me.btnSupr.ForeColor = Color.IndianRed
                Me.lSuprimeProducto = True
                Exit Sub
            Else
                If e.KeyCode = Keys.Delete And txtConsulta.Text.Trim.Length = 0 And Me.lSuprimeProducto Then
                    Me.InicializaObjetos()
                    Exit Sub
                End If
            End If
            ' Delete also resets the modes when it would erase everything: the single character at
            ' the start while in delete mode, or a selection covering the whole trimmed text.
            If (e.KeyCode = Keys.Delete And txtConsulta.Text.Trim.Length = 1 And Me.lSuprimeProducto And txtConsulta.SelectionStart = 0) Or (e.KeyCode = Keys.Delete And txtConsulta.SelectionLength = txtConsulta.Text.Trim.Length) Then
                Me.InicializaObjetos()
                Exit Sub
            End If
            If (e.KeyCode = Keys.F4 Or e.KeyCode = Keys.F6 Or e.KeyCode = Keys.F7 Or e.KeyCode = Keys.F8) And Me.lSuprimeProducto = False Then
                ' F4 on text that ends in "*" removes the marker again, so F4 toggles the quantity
                ' mode.
                If Strings.Right(Me.txtConsulta.Text, 1) = "*" And e.KeyCode = Keys.F4 Then
                    txtConsulta.Value = Strings.Mid(txtConsulta.Text, 1, txtConsulta.Text.Trim.Length - 1)
                    txtConsulta.SelectionStart = Me.txtConsulta.Text.Trim.Length
                    Me.InicializaObjetos()
                    Exit Sub
                End If
            End If
            If Me.lSuprimeProducto = False Then
                textoAux = txtConsulta.Text
                Me.lClsBase.ValidaTeclasFuncionProductos(e.KeyCode, Me.txtConsulta, txtConsulta.SelectionStart)
                ' The quantity button turns red only when F4 actually changed the text.
                If txtConsulta.Text <> textoAux Then
                    If e.KeyCode = Keys.F4 Then
                        Me.btnCantidad.ForeColor = Color.IndianRed
                    End If
                End If
            End If

            If e.KeyCode = Keys.Enter Then
                If Me.txtConsulta.Text.Trim.Length = 0 Then
                    Exit Sub
                Else
                    strCodigo = ""
                    With lClsBase
                        ' While the grid is open, the code is rebuilt from the typed text up to
                        ' the first "?" plus the selected grid value. For example, "ab?x" with
                        ' grid code "123" gives "ab123". When the text starts with "?", only the
                        ' grid value is used.
                        If Me.grdConsultaRapida.Visible Then
                            If Me.txtConsulta.Text.Substring(0, 1) <> "?" Then
                                For i = 0 To txtConsulta.Text.Trim.Length - 1
                                    If Me.txtConsulta.Text.Substring(i, 1) = "?" Then
                                        Exit For
                                    Else strCodigo = strCodigo & Me.txtConsulta.Text.Substring(i, 1)
                                    End If
                                Next
                                strCodigo = strCodigo + Me.grdConsultaRapida.Item(Me.grdConsultaRapida.Row, Me.GridConsultaRapidaColumnaBusqueda)
                            Else
                                strCodigo = Me.grdConsultaRapida.Item(Me.grdConsultaRapida.Row, Me.GridConsultaRapidaColumnaBusqueda)
                            End If
                            ' When the grid is not open, the values already held by lClsBase are
                            ' used as they are.
                            .ObtieneValores(strCodigo, lDecimales)
                        End If
                        respuesta = Me.ValidaProducto(.prCodigoRelacionado, .prCantidad, .prPrecio, .prPorcentajeDescuento)
                        Select Case respuesta
                            Case RespuestaValidaproducto.CodigoProductoNoExiste
                                Me.txtConsulta.Value = ""
                            Case RespuestaValidaproducto.NoSeCapturoCodigoProducto
                            Case RespuestaValidaproducto.ProductoAgregadoError
                            Case RespuestaValidaproducto.ProductoAgregadoOK
                                Me.txtConsulta.Value = ""
                            Case RespuestaValidaproducto.ProductoEliminadoError
                            Case RespuestaValidaproducto.ProductoEliminadoOK
                                Me.txtConsulta.Value = ""
                            Case RespuestaValidaproducto.ProductoNoEsGranel
                                mostrarMensaje(cnfFrmMensajes.titulosMensaje.NoVentaPiezaEnProductoGranel)
                                Me.txtConsulta.Value = ""
                        End Select
                        ' Each capture clears the parsed values and the modes, so a quantity,
                        ' price or delete mode applies to one Enter only.
                        Me.lClsBase.LimpiarValores()
                        Me.InicializaObjetos()
                        With Me.InventariosDS
                            If Me.InventariosDS.productosAjusteDT.Rows.Count > 0 Then
                                Me.grdDetalleProductos.Row = Me.InventariosDS.productosAjusteDT.Rows.Count
                            End If
                        End With
                        Me.txtConsulta.Focus()
                    End With
                End If
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConsulta_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConsulta.TextChanged
        Try

            If Not lClsBase.TieneCaracteresEspeciales(txtConsulta.Text) Then
                Me.btnCantidad.ForeColor = System.Drawing.SystemColors.ControlText
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same code rebuild and validation as Enter in the capture box, but taken from the clicked
    ''' grid. Unlike Enter, it clears the text only after an add or a rejected bulk quantity, and it
    ''' does not reset the modes.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Dim strCodigo As String
        Dim respuesta As RespuestaValidaproducto
        Dim i As Integer
        Try

            strCodigo = ""
            With lClsBase

                ' Substring(0, 1) requires the capture box to hold at least one character; on an
                ' empty box the exception is caught and shown.
                If Me.txtConsulta.Text.Substring(0, 1) <> "?" Then
                    For i = 0 To txtConsulta.Text.Trim.Length - 1
                        If Me.txtConsulta.Text.Substring(i, 1) = "?" Then
                            Exit For
                        Else strCodigo = strCodigo & Me.txtConsulta.Text.Substring(i, 1)
                        End If
                    Next
                    strCodigo = strCodigo + sender.Item(sender.Row, Me.GridConsultaRapidaColumnaBusqueda)
                Else
                    strCodigo = sender.Item(sender.Row, Me.GridConsultaRapidaColumnaBusqueda)
                End If
                .ObtieneValores(strCodigo, lDecimales)
                respuesta = Me.ValidaProducto(.prCodigoRelacionado, .prCantidad, .prPrecio, .prPorcentajeDescuento)
                Select Case respuesta
                    Case RespuestaValidaproducto.CodigoProductoNoExiste
                    Case RespuestaValidaproducto.NoSeCapturoCodigoProducto
                    Case RespuestaValidaproducto.ProductoAgregadoError
                    Case RespuestaValidaproducto.ProductoAgregadoOK
                        Me.txtConsulta.Value = ""
                    Case RespuestaValidaproducto.ProductoEliminadoError
                    Case RespuestaValidaproducto.ProductoEliminadoOK
                    Case RespuestaValidaproducto.ProductoNoEsGranel
                        mostrarMensaje(cnfFrmMensajes.titulosMensaje.NoVentaPiezaEnProductoGranel)
                        Me.txtConsulta.Value = ""
                End Select
                Me.lClsBase.LimpiarValores()
                With Me.InventariosDS
                    If Me.InventariosDS.productosAjusteDT.Rows.Count > 0 Then
                        Me.grdDetalleProductos.Row = Me.InventariosDS.productosAjusteDT.Rows.Count
                    End If
                End With
                Me.txtConsulta.Focus()
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enter on the quick search grid behaves like a double click; other keys are ignored.
    ''' </summary>
    Private Sub grdConsultaRapida_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdConsultaRapida.PreviewKeyDown
        Dim strCodigo As String
        Dim respuesta As RespuestaValidaproducto
        Dim i As Integer
        Try

            strCodigo = ""
            If e.KeyCode = Keys.Enter Then
                With lClsBase
                    If Me.txtConsulta.Text.Substring(0, 1) <> "?" Then
                        For i = 0 To txtConsulta.Text.Trim.Length - 1
                            If Me.txtConsulta.Text.Substring(i, 1) = "?" Then
                                Exit For
                            Else strCodigo = strCodigo & Me.txtConsulta.Text.Substring(i, 1)
                            End If
                        Next
                        strCodigo = strCodigo + sender.Item(sender.Row, Me.GridConsultaRapidaColumnaBusqueda)
                    Else
                        strCodigo = sender.Item(sender.Row, Me.GridConsultaRapidaColumnaBusqueda)
                    End If
                    .ObtieneValores(strCodigo, lDecimales)

                    respuesta = Me.ValidaProducto(.prCodigoRelacionado, .prCantidad, .prPrecio, .prPorcentajeDescuento)
                    Select Case respuesta
                        Case RespuestaValidaproducto.CodigoProductoNoExiste
                        Case RespuestaValidaproducto.NoSeCapturoCodigoProducto
                        Case RespuestaValidaproducto.ProductoAgregadoError
                        Case RespuestaValidaproducto.ProductoAgregadoOK
                            Me.txtConsulta.Value = ""
                        Case RespuestaValidaproducto.ProductoEliminadoError
                        Case RespuestaValidaproducto.ProductoEliminadoOK
                        Case RespuestaValidaproducto.ProductoNoEsGranel
                            mostrarMensaje(cnfFrmMensajes.titulosMensaje.NoVentaPiezaEnProductoGranel)
                            Me.txtConsulta.Value = ""
                    End Select
                    Me.lClsBase.LimpiarValores()
                    With Me.InventariosDS
                        If Me.InventariosDS.productosAjusteDT.Rows.Count > 0 Then
                            Me.grdDetalleProductos.Row = Me.InventariosDS.productosAjusteDT.Rows.Count
                        End If
                    End With
                    Me.txtConsulta.Focus()
                End With

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Button version of F4. It does nothing while the text is "?" or delete mode is on, and it
    ''' leaves the caret at the end of the text.
    ''' </summary>
    Private Sub btnCantidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCantidad.Click
        Dim textAuxi As String
        Try
            If Me.txtConsulta.Text = "?" Then
                Exit Sub
            End If
            If Me.lSuprimeProducto = False Then
                textAuxi = Me.txtConsulta.Text
                Me.lClsBase.ValidaTeclasFuncionProductos(Keys.F4, txtConsulta, txtConsulta.SelectionStart)
                If Me.txtConsulta.Text <> textAuxi Then
                    Me.btnCantidad.ForeColor = Color.IndianRed
                End If
            End If
            Me.txtConsulta.Focus()
            txtConsulta.SelectionStart = txtConsulta.Text.Trim.Length
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Button version of the Delete key: it toggles delete mode on an empty box and resets the
    ''' modes when the whole text would be erased. Errors are discarded.
    ''' </summary>
    Private Sub btnSupr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupr.Click
        Try

            If txtConsulta.Text.Trim.Length = 0 And Me.lSuprimeProducto = False Then
                Me.btnSupr.ForeColor = Color.IndianRed
                Me.lSuprimeProducto = True
                Me.txtConsulta.Focus()
                Exit Sub
            Else
                If txtConsulta.Text.Trim.Length = 0 And Me.lSuprimeProducto Then
                    Me.InicializaObjetos()
                    Me.txtConsulta.Focus()
                    Exit Sub
                End If
            End If
            If (txtConsulta.Text.Trim.Length = 1 And Me.lSuprimeProducto And txtConsulta.SelectionStart = 0) Or (txtConsulta.SelectionLength = txtConsulta.Text.Trim.Length) Then
                Me.InicializaObjetos()
                Me.txtConsulta.Focus()
                Exit Sub
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The wrapped exception reaches the caller. When called through F2 it is shown by the KeyDown
    ''' handler.
    ''' </summary>
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Try
            Me.Nuevo()
        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar la pantalla", ex)
        End Try
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Try
            Me.Guardar()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Checks exits against the branch stock for the current year when negative stock is not
    ''' allowed. Each grid row is compared on its own, in base units; for example, 2 rows with
    ''' unidad 12 need at least 24 in stock. A product with no stock row fails.
    ''' </summary>
    Private Function ValidaExistencia() As Boolean
        Dim dtExistencias As ModuloInventarios.InventariosDS.ExistenciasDTDataTable
        Try
            dtExistencias = New ModuloInventarios.InventariosDS.ExistenciasDTDataTable
            Dim drProductosVista As InventariosDS.productosAjusteDTRow
            Dim ProductosCodigos() As ModuloCatalogos.ProductosDS.ProductosCodigosDTRow
            For Each drProductosVista In InventariosDS.productosAjusteDT
                Dim drProductosVista1 As InventariosDS.productosAjusteDTRow = drProductosVista
                lClsInventarios.traerExistencias(drProductosVista1.codigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, Date.Now.Date.Year, dtExistencias, 1)
                If dtExistencias.Rows.Count > 0 Then
                    lClsProductos.fillData(drProductosVista1.codigoRelacionado)
                    ProductosCodigos = lClsProductos.prProductosCodigosDT.Select("codigoRelacionado='" & drProductosVista1.codigoRelacionado & "'")
                    ' The unit is read from the first catalog row for this exact code, which
                    ' fillData above has just loaded.
                    If drProductosVista1.cantidad * ProductosCodigos(0).unidad > dtExistencias.Rows(0)("existenciaActual") Then
                        mostrarMensaje(cnfFrmMensajes.titulosMensaje.ProductoCapturadovsExistenciaAlmacen)
                        Return False
                    End If
                Else
                    mostrarMensaje(cnfFrmMensajes.titulosMensaje.ProductoCapturadovsExistenciaAlmacen)
                    Return False
                End If
                drProductosVista1 = Nothing
            Next

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar la existencia.", ex)
        End Try
    End Function

    ''' <summary>
    ''' The first four members take 0 to 3 implicitly. ProductoAgregadoOK is therefore the default
    ''' value, which is what ValidaProducto yields when it leaves through Exit Function.
    ''' </summary>
    Private Enum RespuestaValidaproducto
        ProductoAgregadoOK
        ProductoAgregadoError
        ProductoEliminadoOK
        ProductoEliminadoError
        NoSeCapturoCodigoProducto = 39
        CodigoProductoNoExiste = 40
        ProductoNoEsGranel = 189
    End Enum

    ''' <summary>
    ''' Enter on either radio button returns to the capture box without changing the mode.
    ''' </summary>
    Private Sub rbEntrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rbEntrada.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConsulta.Focus()
        End If
    End Sub

    Private Sub rbSalida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rbSalida.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConsulta.Focus()
        End If
    End Sub
End Class
