' Adjusts the stock of one product at the current branch to a physical count, optionally broken
' down by lot and expiry month. A product is looked up from the code box, either with Enter or
' through the '?' quick-search grid, by one of the two Consultar overloads. They show the
' product's description and system quantity. When both the product and the configuration require
' lots, they also load its lots into ldtAjustesLote and into an untouched twin,
' ldtAjustesLoteCopia. The lot grid is filled in the order lot, expiry, count, and the grid events
' check each cell. Saving (button or F12) validates the data, then posts the overall difference
' and any per-lot differences inside one transaction on the inherited connection, and then clears
' the screen.
Imports Torvavan.ConexionSQL
Imports ModuloCatalogos.ConfiguracionesEspeciales
Imports ModuloCatalogos.ConfiguracionesEspeciales.helper

Public Class invFrmInventarioIndividual

    ''' <summary>
    ''' Holds the currently loaded product record; ValidaGuardar, validaLoteCaducidad,
    ''' mostrarDetalleLote and GuardarAjusteLotes read it through prUnRegistro and
    ''' prProductosCodigosDT, so a lookup must run before any of them.
    ''' </summary>
    Private lClsProductos As ModuloCatalogos.Productos
    Private lClsInventarios As ModuloInventarios.Inventarios
    Private lClsFolios As ModuloCatalogos.Folios

    Dim lClsInventariosLote As ModuloInventarios.InventariosLote
    ''' <summary>
    ''' Grid data source that the user edits; each row is one lot with its system quantity
    ''' (existenciaTeorica) and counted quantity (existenciaFisica).
    ''' </summary>
    Dim ldtAjustesLote As ModuloInventarios.InventariosLoteDS.AjustesLoteDTDataTable
    ''' <summary>
    ''' Keeps the lots exactly as loaded, so cambiosLotes can detect rows that were added or
    ''' removed.
    ''' </summary>
    Dim ldtAjustesLoteCopia As ModuloInventarios.InventariosLoteDS.AjustesLoteDTDataTable

    ''' <summary>
    ''' Product code kept as text; it is set by Consultar(String), by the Enter lookup and by the
    ''' quick-search handlers, and the save and lot checks use it.
    ''' </summary>
    Private lCodigoProducto As String
    Private lCodigoEntero As Integer
    Private lFechaInicial As Date
    Private lFechaFinal As Date
    Private lAbortaChange As Boolean
    Private lComponentesInicializados As Boolean
    Private lDecimales As Short
    ''' <summary>
    ''' iCProd is the last code resolved by obtenerCodProducto, where 0 means not found; iUnidad is
    ''' the unit from that same lookup, or 1 when none was found.
    ''' </summary>
    Private iCProd As Integer = 0
    Private iUnidad As Integer = 0
    Private EsGranel As Boolean

    ''' <summary>
    ''' Creates the catalogue, inventory, folio and lot helpers on the given connection. Any failure
    ''' is rethrown wrapped, with the original error as the inner exception.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        Try

            ' Llamada necesaria para el diseñador.
            InitializeComponent()

            ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
            ' Inicialización de variables
            CerrarPantallaEsc = True

            lClsConfiguracionGeneral = cnf
            lClsProductos = New ModuloCatalogos.Productos(cn)
            lClsInventarios = New ModuloInventarios.Inventarios(cn)
            lClsFolios = New ModuloCatalogos.Folios(cn)
            lClsInventariosLote = New ModuloInventarios.InventariosLote(cn)

            ' Both tables must exist before configuraGrid binds the grid to ldtAjustesLote.
            ldtAjustesLote = New ModuloInventarios.InventariosLoteDS.AjustesLoteDTDataTable
            ldtAjustesLoteCopia = New ModuloInventarios.InventariosLoteDS.AjustesLoteDTDataTable

            ' The system quantity is right-aligned like a number, and the product name is
            ' left-aligned.
            MuestraEtiquetaResaltada(lblCantidadInventario, cnfFrmBase.AlineacionTexto.Derecha)
            MuestraEtiquetaResaltada(lblProducto, cnfFrmBase.AlineacionTexto.Izquierda)
            configuraGrid()

            dtFechaCaducidad.ShowUpDown = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar el formulario de inventario individual", ex)
        End Try
    End Sub

    ''' <summary>
    ''' These indices follow the column order filled by AddAjustesLoteDTRow.
    ''' </summary>
    Private Enum col
        codigoProducto = 0
        codigoSucursal = 1
        numeroLote = 2
        fechaCaducidad = 3
        existenciaTeorica = 4
        existenciaFisica = 5
        eliminar = 6
    End Enum
    ''' <summary>
    ''' Binds the grid to ldtAjustesLote and shapes its columns by the col indices. Adding, deleting
    ''' and updating are all allowed, but the grid events limit which cells can be edited or
    ''' deleted.
    ''' </summary>
    Private Sub configuraGrid()
        Try
            With Me.grdDetalle
                .AllowAddNew = True
                .AllowDelete = True
                .AllowUpdate = True
                .AllowFilter() = True
                .AllowSort() = False
                .AllowUpdateOnBlur = True

                .DataSource = Me.ldtAjustesLote
                .DataMember = Me.ldtAjustesLote.TableName
                .AllowUpdate = True
                .AllowDelete = True

                ' Product, branch and the eliminar flag stay in the data but are hidden; eliminar
                ' marks rows typed by the user (True) as opposed to rows loaded from stock
                ' (False).
                .Splits(0).DisplayColumns(col.codigoProducto).Visible = False
                .Splits(0).DisplayColumns(col.codigoSucursal).Visible = False
                .Splits(0).DisplayColumns(col.eliminar).Visible = False

                .Columns(col.numeroLote).Caption = "Número Lote"
                ' DataWidth limits the lot number to 15 characters.
                .Columns(col.numeroLote).DataWidth = 15
                .Splits(0).DisplayColumns(col.numeroLote).Width = 140
                .Columns(col.fechaCaducidad).Caption = "Fecha Caducidad"
                ' The expiry is edited through the form's own date control and shown as month/year
                ' only, which matches the month-level expiry checks.
                .Columns(col.fechaCaducidad).Editor = dtFechaCaducidad
                .Columns(col.fechaCaducidad).NumberFormat = "MMMM/yyyy"
                .Splits(0).DisplayColumns(col.fechaCaducidad).Width = 140
                .Columns(col.existenciaTeorica).Caption = "Piezas en Sistema"
                ' Both quantity columns display as whole numbers with thousands separators.
                .Columns(col.existenciaTeorica).NumberFormat = "###,###,##0"
                .Columns(col.existenciaTeorica).DataWidth = 9
                .Splits(0).DisplayColumns(col.existenciaTeorica).Width = 145
                .Columns(col.existenciaFisica).Caption = "Piezas Contadas"
                .Columns(col.existenciaFisica).NumberFormat = "###,###,##0"
                .Columns(col.existenciaFisica).DataWidth = 9
                .Splits(0).DisplayColumns(col.existenciaFisica).Width = 145

                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Performs the full save. It validates, asks for confirmation, works out the signed difference
    ''' between the count and the system quantity, validates the lots, and then writes inside one
    ''' transaction. When respuesta is passed by reference, the caller receives the dialog answer.
    ''' </summary>
    Private Function Guardar(Optional ByRef respuesta As DialogResult = Windows.Forms.DialogResult.None) As Boolean
        Dim lResultadoDesdeSub As ModuloInventarios.Inventarios.RespuestaTraerDatos
        Dim ldtMovimientos As DataTable
        Dim lCostoPromedio As Double
        Dim ldtDetallesInventario As New ModuloInventarios.InventariosDS.MovimientosInventarioDetDTDataTable
        Dim lFolioEntradas As String = ""
        Dim lFolioSalidas As String = ""
        Dim lTipoMovimiento As ModuloInventarios.Inventarios.TipoMovimiento
        Dim lDiferenciaExistencias As Double
        Dim lCambiosLotes As Boolean
        Try
            If ValidaGuardar() Then
                ' The save continues only when this message returns Yes; any other answer returns
                ' without writing.
                respuesta = mostrarMensaje(100)
                If respuesta = Windows.Forms.DialogResult.Yes Then
                    ' Both texts are converted to numbers implicitly. For example, count 12
                    ' against system 10.5 gives 1.5, which is rounded to three decimals so that
                    ' floating noise does not create a difference.
                    lDiferenciaExistencias = txtConteo.Text - lblCantidadInventario.Text
                    lDiferenciaExistencias = Math.Round(lDiferenciaExistencias, 3)
                    lCambiosLotes = Me.cambiosLotes()
                    ' Nothing changed overall and no lot differs, so no transaction is opened.
                    If lDiferenciaExistencias = 0 And lCambiosLotes = False Then
                        mostrarMensaje(ModuloInventarios.Inventarios.MensajesError.NoExistenDiferencias)
                        Return False
                    End If

                    ' The sign picks the movement type and the amount is stored as positive. Count
                    ' 12 against system 10 posts an EntradaSobrante of 2; count 7 against system
                    ' 10 posts a SalidaFaltante of 3.
                    If lDiferenciaExistencias > 0 Then
                        lTipoMovimiento = ModuloInventarios.Inventarios.TipoMovimiento.EntradaSobrante
                    Else
                        lTipoMovimiento = ModuloInventarios.Inventarios.TipoMovimiento.SalidaFaltante
                        lDiferenciaExistencias = lDiferenciaExistencias * -1
                    End If
                    ' The lot rules are checked before the transaction starts, so a rejection
                    ' leaves the database untouched.
                    If lCambiosLotes = True Then
                        If Me.validaLoteCaducidad() = False Then Return False
                    End If
                    ' The unit cost comes from the first row of today's transit query for this
                    ' product, or 0 when there are no rows; the lot movements reuse this cost.
                    ldtMovimientos = lClsInventarios.ConsultaMovimientos(lClsConfiguracionGeneral.prCodigoSucursal, lCodigoProducto, Now.Date, Now.Date, 0, _
                                                                         ModuloInventarios.Inventarios.TraeDatosInventario.Transito, lResultadoDesdeSub)
                    If ldtMovimientos.Rows.Count > 0 Then
                        lCostoPromedio = ldtMovimientos.Rows(0).Item("costoPromedio")
                    Else
                        lCostoPromedio = 0
                    End If
                    ' GuardarAjusteLotes is called with False below, so it works inside this
                    ' transaction instead of opening its own.
                    lcnConexion.BeginTran()
                    ' The difference is zero when only the lot split changed; in that case just
                    ' the lot movements are written.
                    If lDiferenciaExistencias <> 0 Then
                        ' One detail row carries the product, the code typed by the user, the
                        ' fixed value 1, the absolute difference and the cost.
                        ldtDetallesInventario.AddMovimientosInventarioDetDTRow(lCodigoProducto, txtConsulta.Text, 1, lDiferenciaExistencias, lCostoPromedio)
                        If lClsInventarios.GuardaMovimientosDeInventario(lClsConfiguracionGeneral.prCodigoSucursal, lTipoMovimiento,
                                                                         lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado,
                                                                         "Ajuste Individual", ldtDetallesInventario, Nothing, ModuloInventarios.InventariosLote.uTipoMovimiento.Entrada) = False Then
                            lcnConexion.RollbackTran()
                            Throw New Exception("Error al tratar de guardar las existencias del producto")
                        End If
                    End If
                    If lCambiosLotes = True Then
                        ' GuardarAjusteLotes also returns False when no lot row differs, and this
                        ' rolls back the general movement written above.
                        If GuardarAjusteLotes(False, lCostoPromedio) = False Then
                            Me.lcnConexion.RollbackTran()
                            Return False
                        End If
                    End If

                    ' Commits only after both the general movement and the lot movements
                    ' succeeded, and then resets the screen for the next product.
                    Me.lcnConexion.CommitTran()
                    mostrarMensaje(145)
                    Nuevo()
                End If
            End If

        Catch ex As Exception
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de gaurdar el inventario individual", ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks the inputs in order and stops at the first failure, moving focus to the control at
    ''' fault: a product must be loaded, a count must be typed, and for lot-controlled products the
    ''' lot counts must add up to the count.
    ''' </summary>
    Private Function ValidaGuardar() As Boolean
        Dim ls As Double
        Try
            ls = 0
            If txtConsulta.Text.Trim.Length = 0 Or lblProducto.Text.Trim.Length = 0 Then
                mostrarMensaje(143)
                txtConsulta.Focus()
                Return False
            End If

            If txtConteo.Text.Trim.Length = 0 Then
                mostrarMensaje(144)
                txtConteo.Focus()
                Return False
            End If

            ' Lot-controlled products need both the product flag and the configuration flag. For
            ' example, lots counted as 4 and 6 require a count of exactly 10.
            If lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.controlarLoteCaducidad) And lClsConfiguracionGeneral.prPedirLoteCaducidad Then


                For i = 0 To Me.ldtAjustesLote.Rows.Count - 1
                    ls += Me.ldtAjustesLote(i).existenciaFisica
                Next
                If Me.txtConteo.Value <> ls Then
                    Me.mostrarMensaje(253)
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            ' Any exception during validation is shown to the user and returns False, so the save
            ' does nothing.
            mostrarMensaje(ex)
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Loads a product by its numeric code using today's in-stock query. The first row fills the
    ''' code box, the description, the system quantity and the count format, and returns True. When
    ''' there are no rows, the code box is cleared and the method returns False.
    ''' </summary>
    Private Function Consultar(ByVal codigoProducto As Integer) As Boolean
        Dim lDtDatos As DataTable
        Dim lAbortarCarga As ModuloInventarios.Inventarios.RespuestaTraerDatos
        Dim lNoEncontrado As Boolean

        Try
            lDtDatos = Me.lClsInventarios.ConsultaMovimientos(lClsConfiguracionGeneral.prCodigoSucursal, codigoProducto,
                                                              Now.Date, Now.Date, 0, ModuloInventarios.Inventarios.TraeDatosInventario.EnExistencia, lAbortarCarga)
            If lDtDatos.Rows.Count > 0 Then
                Me.txtConsulta.Value = lDtDatos.Rows(0).Item("codigoRelacionado")
                Me.txtConsulta.Text = lDtDatos.Rows(0).Item("codigoRelacionado")
                lblProducto.Text = CStr(lDtDatos.Rows(0).Item("descripcionProducto"))
                ' EsGranel is only ever set to True here; a product that is not "G" keeps any
                ' earlier value until Limpiar runs.
                If CStr(lDtDatos.Rows(0).Item("tipoProducto")) = "G" Then Me.EsGranel = True
                ' "U" products use the unit format; any other type uses the bulk format for both
                ' the label and the count box.
                If lDtDatos.Rows(0).Item("tipoProducto") = "U" Then

                    lblCantidadInventario.Text = Format(lDtDatos.Rows(0).Item("Existencia"), FORMATCantProductosUnidad)
                    txtConteo.CustomFormat = FORMATCantProductosUnidad
                Else


                    lblCantidadInventario.Text = Format(lDtDatos.Rows(0).Item("Existencia"), FORMATCantProductosGranel)
                    txtConteo.CustomFormat = FORMATCantProductosGranel
                End If

                ' Reloads the product record so that prUnRegistro refers to this product before
                ' the lot flags are read.
                If lClsProductos.fillData(codigoProducto) Then
                    If lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.controlarLoteCaducidad) And lClsConfiguracionGeneral.prPedirLoteCaducidad Then
                        Me.mostrarDetalleLote(True)
                    End If
                End If

                Me.txtConteo.Focus()
                lNoEncontrado = False
            Else
                ' When the product is not found, the description and quantity labels keep their
                ' previous contents; only the code box is cleared.
                lAbortaChange = True
                Me.txtConsulta.Text = ""
                lAbortaChange = False
                lNoEncontrado = True
            End If
            lComponentesInicializados = Not lNoEncontrado
            Return Not lNoEncontrado
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar", ex)
        End Try
    End Function

    ''' <summary>
    ''' Loads a product by a code string. The product record is resolved first to get its internal
    ''' code, then the in-stock query runs for today with that code. The quick-search handlers reach
    ''' this overload because they pass lCodigoProducto, which is a String.
    ''' </summary>
    Private Function Consultar(ByVal codigoBarras As String) As Boolean
        Dim ldtDatos As DataTable
        Dim lAbortarCarga As ModuloInventarios.Inventarios.RespuestaTraerDatos
        Dim lNoEncontrado As Boolean
        Try
            lClsProductos.fillData(codigoBarras)
            If lClsProductos.hayDatos() Then
                Me.lCodigoProducto = lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigo)
                ' EsGranel is only raised here and in Consultar(Integer), and only reset by
                ' Limpiar. txtConteo_KeyPress uses it to allow a decimal point.
                If lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.tipoProducto) = "G" Then Me.EsGranel = True
            Else
                ' An unknown code returns False at once and leaves the whole screen as it was.
                Me.lComponentesInicializados = True
                Return False
            End If

            ldtDatos = lClsInventarios.ConsultaMovimientos(lClsConfiguracionGeneral.prCodigoSucursal, Me.lCodigoProducto, Now.Date, Now.Date,
                                                                0, ModuloInventarios.Inventarios.TraeDatosInventario.EnExistencia, lAbortarCarga)
            If ldtDatos.Rows.Count > 0 Then

                lblProducto.Text = ldtDatos.Rows(0).Item("descripcionProducto")
                txtConsulta.Text = ldtDatos.Rows(0).Item("codigoRelacionado")
                ' Unlike the integer overload, this one does not change txtConteo's display
                ' format.
                If ldtDatos.Rows(0).Item("tipoProducto") = "U" Then
                    lblCantidadInventario.Text = Format(ldtDatos.Rows(0).Item("Existencia"), FORMATCantProductosUnidad)
                Else
                    lblCantidadInventario.Text = Format(ldtDatos.Rows(0).Item("Existencia"), FORMATCantProductosGranel)
                End If

                If lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.controlarLoteCaducidad) And lClsConfiguracionGeneral.prPedirLoteCaducidad Then
                    Me.mostrarDetalleLote(True)
                End If

                Me.txtConteo.Focus()
                lNoEncontrado = False
            Else
                lAbortaChange = True
                Me.txtConsulta.Text = ""
                lAbortaChange = False
                lNoEncontrado = True
            End If
            lComponentesInicializados = Not lNoEncontrado
            Return Not lNoEncontrado
        Catch ex As Exception
            Throw New Exception("", ex)
        End Try
    End Function

    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the screen for a new product: it empties the labels and count, clears the granel
    ''' flag, hides and empties the lot grid, and refills the quick-search product list.
    ''' </summary>
    Private Sub Limpiar()
        Try
            txtConsulta.Text = ""
            lblProducto.Text = ""

            lblCantidadInventario.Text = "0"
            txtConteo.Text = "0"
            EsGranel = False

            txtConsulta.Focus()
            txtConteo.Text = "0"
            Me.ldtlistadoProductos.Clear()
            Me.mostrarDetalleLote(False)
            lComponentesInicializados = True
            ' The refilled ldtlistadoProductos is the source that txtConsulta_KeyPress gives to
            ' the quick-search grid.
            Me.lClsProductos.FillDataListadoProductos(0, 1, Me.lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)
            ' An empty product list for this branch shows a message, but the screen still clears.
            If Me.ldtlistadoProductos.Rows.Count = 0 Then Me.mostrarMensaje(174)
            txtConsulta.Focus()

        Catch ex As Exception
            Throw New Exception("", ex)

        End Try
    End Sub

    ''' <summary>
    ''' Sums the system and counted quantities of every lot row into the two total labels; the grid
    ''' events call it after each count edit or deletion.
    ''' </summary>
    Private Sub calcularTotales()
        Dim ldTotales As Double
        Dim ldTotalesTeorica As Double
        Try
            ldTotales = 0
            ldTotalesTeorica = 0
            For i = 0 To Me.ldtAjustesLote.Rows.Count - 1
                With Me.ldtAjustesLote(i)
                    ldTotalesTeorica += .existenciaTeorica
                    ldTotales += .existenciaFisica
                End With
            Next
            lblExistTeorica.Text = Format(ldTotalesTeorica, "###,###,##0")
            lblExistFisica.Text = Format(ldTotales, "###,###,##0")
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los totales.", ex)
        End Try
    End Sub
    'Esta funcion verifica que no se repitan los Numeros de Lotes cuando ya ingresó uno en otro renglon
    Private Function verificaLotesRepetidos(ByVal numeroLote As String, ByVal renglon As Short, ByVal existencia As Integer) As Boolean
        Try
            For i = 0 To Me.ldtAjustesLote.Rows.Count - 1
                With Me.ldtAjustesLote(i)
                    If i <> renglon Then
                        If .numeroLote = numeroLote Then
                            Return True
                        End If
                    End If
                End With
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los registros repetidos", ex)
        End Try
    End Function
    'Esta funcion verifica que no se repitan los Numeros de Lotes con las mismas fechas
    Private Function verificaLotesFechaRepetidos(ByVal fecha As Date, ByVal numeroLote As String, ByVal renglon As Short) As Boolean
        Try
            For i = 0 To Me.ldtAjustesLote.Rows.Count - 1
                With Me.ldtAjustesLote(i)
                    If i <> renglon Then
                        If .fechaCaducidad = fecha And .numeroLote = numeroLote Then
                            Return True
                        End If
                    End If
                End With
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los registros repetidos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows or hides the lot panel and always empties both lot tables first. When shown, it loads
    ''' the current product's lots at this branch into both tables, so they start out identical.
    ''' </summary>
    Private Sub mostrarDetalleLote(ByVal mostrar As Boolean)
        Try
            Me.pnlAjusteExistenciaPorLote.Visible = mostrar
            Me.ldtAjustesLote.Clear()
            Me.ldtAjustesLoteCopia.Clear()
            If mostrar Then
                If lClsInventariosLote.fillData(lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigo), "", lClsConfiguracionGeneral.prCodigoSucursal) Then
                    For i = 0 To Me.lClsInventariosLote.prDTinventariosLotes.Rows.Count - 1
                        With Me.lClsInventariosLote.prDTinventariosLotes(i)
                            ' Loaded rows start with a count of 0 and eliminar False. A lot left
                            ' at 0 is therefore treated as counted zero, and later posted as a
                            ' shortfall of its whole system quantity.
                            Me.ldtAjustesLote.AddAjustesLoteDTRow(.codigoProducto, .codigoSucursal, .numeroLote, .fechaCaducidad, .existenciaActual, 0, False)
                            Me.ldtAjustesLoteCopia.AddAjustesLoteDTRow(.codigoProducto, .codigoSucursal, .numeroLote, .fechaCaducidad, .existenciaActual, 0, False)
                        End With
                    Next
                End If
                calcularTotales()
            End If
            ' Marks all rows as unchanged, so the freshly loaded state becomes the baseline.
            Me.ldtAjustesLote.AcceptChanges()
            Me.ldtAjustesLoteCopia.AcceptChanges()
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el detalle por lote", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks each lot row before saving and stops at the first problem, placing the grid cursor on
    ''' the cell at fault. At the end it also confirms that the lot counts add up to the overall
    ''' count.
    ''' </summary>
    Private Function validaLoteCaducidad() As Boolean
        Dim fechaInicio As Date
        Dim mesesDif As Integer
        Dim existenciaCapturadaLote As Double = 0
        Dim lbEncontreNumeroLote As Boolean

        Try
            existenciaCapturadaLote = 0
            fechaInicio = lClsInventariosLote.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.Sin_Hora)
            ' Expiry distances are measured from the first day of the current month, so only month
            ' boundaries matter.
            fechaInicio = New Date(fechaInicio.Year, fechaInicio.Month, 1)

            For i = 0 To Me.ldtAjustesLote.Rows.Count - 1
                With Me.ldtAjustesLote(i)
                    ' An empty lot number is rejected; the message identifies the row by its
                    ' expiry month.
                    If .numeroLote = "" Then
                        Me.mostrarMensaje("Falta capturar el Número de Lote para la fecha " & CDate(.fechaCaducidad).ToString("MMM/yyyy").ToUpper, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        grdDetalle.Col = col.numeroLote
                        grdDetalle.Row = i
                        grdDetalle.Focus()

                        Return False
                    ' A row typed by the user must carry a positive count.
                    ElseIf .eliminar = True And .existenciaFisica <= 0 Then
                        Me.mostrarMensaje("La cantidad del Lote Número '" & .numeroLote & "' debe ser mayor a cero", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        grdDetalle.Col = col.existenciaFisica
                        grdDetalle.Row = i
                        grdDetalle.Focus()

                        Return False
                    ' For a count above the system quantity, the expiry must be at least
                    ' prMesesCaducidad months away when that setting is above zero. With a 6-month
                    ' minimum, a lot expiring four calendar months after the current one gives 4
                    ' and is rejected.
                    ElseIf .existenciaFisica > .existenciaTeorica Then
                        If lClsConfiguracionGeneral.prMesesCaducidad > 0 Then
                            mesesDif = DateDiff(DateInterval.Month, fechaInicio, .fechaCaducidad)

                            If mesesDif < lClsConfiguracionGeneral.prMesesCaducidad Then
                                Me.mostrarMensaje(246)
                                grdDetalle.Col = col.fechaCaducidad
                                grdDetalle.Row = i
                                grdDetalle.Focus()

                                Return False
                            End If
                        End If

                        ' When this lookup reports the lot, the message shows the expiry date from
                        ' the first row of the lot helper's table.
                        If Me.lClsInventariosLote.BuscaLotesRepetidos(lCodigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, .numeroLote, .fechaCaducidad) Then
                            Me.mostrarMensaje("El lote '" & .numeroLote & "' se encuentra registrado con una fecha de caducidad diferente '" & Me.lClsInventariosLote.prDTinventariosLotes.Rows(0).Item("fechaCaducidad").ToString("MMM/yyyy") & "' es necesario que tenga la misma fecha de caducidad", cnfFrmMensajes.tipoBotones.OK, 1)
                            grdDetalle.Col = col.fechaCaducidad
                            grdDetalle.Row = i
                            grdDetalle.Focus()

                            Return False

                        End If

                    ' For a count below the system quantity, the lot is looked up by number and
                    ' expiry. The count is rejected when it exceeds that lot's current stock, and
                    ' the message shows that stock divided by the product's unit.
                    ElseIf .existenciaFisica < .existenciaTeorica Then

                        lbEncontreNumeroLote = Me.lClsInventariosLote.fillData(CInt(lCodigoProducto), "", lClsConfiguracionGeneral.prCodigoSucursal, .numeroLote, .fechaCaducidad)
                        If lbEncontreNumeroLote = True Then
                            If .existenciaFisica > Me.lClsInventariosLote.prExistenciaActual Then
                                Me.mostrarMensaje("La existencia disponible del lote '" & .numeroLote.ToString.ToUpper & "' es de " & Me.lClsInventariosLote.prExistenciaActual / Me.lClsProductos.prProductosCodigosDT(0).unidad, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                grdDetalle.Col = col.existenciaFisica
                                grdDetalle.Row = i
                                grdDetalle.Focus()
                                Return False
                            End If
                        End If
                    End If
                    ' Accumulates only rows that passed, for the final sum check.
                    existenciaCapturadaLote += .existenciaFisica
                End With
            Next
            If lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.controlarLoteCaducidad) And lClsConfiguracionGeneral.prPedirLoteCaducidad Then
                If Me.txtConteo.Value <> existenciaCapturadaLote Then
                    Me.mostrarMensaje(253)
                    Return False
                End If
            End If


            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar el lote-caducidad", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether the lot grid differs from what was loaded. A change in row count counts as a
    ''' difference, and so does any row whose count is not equal to its system quantity.
    ''' </summary>
    Private Function cambiosLotes() As Boolean
        Try
            ' ldtAjustesLoteCopia is never edited after loading, so a different row count means
            ' lots were added or removed in the grid.
            If Me.ldtAjustesLote.Rows.Count <> Me.ldtAjustesLoteCopia.Rows.Count Then
                Return True
            Else
                ' For example, a loaded lot with system quantity 5 that is still at count 0
                ' returns True, while a lot counted back at exactly 5 does not.
                For i = 0 To Me.ldtAjustesLote.Rows.Count - 1
                    With Me.ldtAjustesLote(i)
                        If .existenciaTeorica > .existenciaFisica Then
                            Return True
                        ElseIf .existenciaTeorica < .existenciaFisica Then
                            Return True
                        End If
                    End With
                Next
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios.", ex)

        End Try
    End Function

    ''' <summary>
    ''' Posts the per-lot differences. It splits the rows by the sign of their difference, writes
    ''' one general inventory movement, then saves the two lot tables through the lot helper. It
    ''' opens, commits and rolls back its own transaction only when usaTransaccionInterna is True.
    ''' </summary>
    Private Function GuardarAjusteLotes(ByVal usaTransaccionInterna As Boolean, ByVal costo As Double) As Boolean
        Dim ldtLotesFaltantes As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
        Dim ldtLotesSobrantes As ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
        Dim lFechaActual As Date
        Dim lFolioEntrada As String
        Dim lFolioSalidas As String
        Dim lResultado As Boolean

        Dim mensajeErrorLote As String
        Try
            mensajeErrorLote = ""
            ldtLotesFaltantes = New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
            ldtLotesSobrantes = New ModuloInventarios.InventariosLoteDS.ExistenciasLoteDTDataTable
            If usaTransaccionInterna Then lcnConexion.BeginTran()
            For i = 0 To Me.ldtAjustesLote.Rows.Count - 1
                With Me.ldtAjustesLote(i)
                    ' Rows whose system quantity exceeds the count go to ldtLotesSobrantes. For
                    ' example, system 10 and count 7 give 3, and system 0 with count 5 goes to
                    ' ldtLotesFaltantes with 5. Rows that are equal are left out.
                    If .existenciaTeorica > .existenciaFisica Then
                        ldtLotesSobrantes.AddExistenciasLoteDTRow(.codigoProducto, _
                                                 lClsProductos.prProductosCodigosDT(0).codigoRelacionado, _
                                                 .codigoSucursal, _
                                                 .numeroLote, _
                                                 .fechaCaducidad, _
                                                 .existenciaTeorica - .existenciaFisica)
                    ElseIf .existenciaTeorica < .existenciaFisica Then
                        ldtLotesFaltantes.AddExistenciasLoteDTRow(.codigoProducto, _
                                                 lClsProductos.prProductosCodigosDT(0).codigoRelacionado, _
                                                 .codigoSucursal, _
                                                 .numeroLote, _
                                                 .fechaCaducidad, _
                                                 .existenciaFisica - .existenciaTeorica)
                    End If
                End With
            Next
            ' Primero guardaríamos las salidas (si las hay), afectando el inventario general
            If (ldtLotesFaltantes.Rows.Count > 0) Or (ldtLotesSobrantes.Rows.Count > 0) Then

                ' Two folios are generated; the lot saves below both use lFolioEntrada.
                lFolioEntrada = lClsFolios.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.InventariosMovimientos)
                lFolioSalidas = lClsFolios.GeneraFolio(1) 'Esto es cuando descontamos del Inventario General

                lFechaActual = lClsFolios.FechaActual

                If (lClsInventarios.AfectarInventario(lFolioEntrada, lCodigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lFechaActual,
                                                 ModuloInventarios.Inventarios.TipoMovimiento.EntradasajusteInventarios, lFolioSalidas,
                                                 lClsProductos.prProductosCodigosDT(0).codigoRelacionado, 1, 0, costo,
                                                 lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado) = False) Then
                    If usaTransaccionInterna Then lcnConexion.RollbackTran()
                    Return False

                End If
                ' Segundo, hacemos las entradas, afectando el inventario por fecha

                With lClsInventariosLote

                    ' The helper's data is cleared before each table is assigned, and copies are
                    ' handed over so the local tables stay independent of it. This also replaces
                    ' the lots that mostrarDetalleLote loaded into the helper.
                    .limpiarDatos()
                    .prDTinventariosLotes = ldtLotesSobrantes.Copy
                    ' ldtLotesSobrantes is saved first, with mode 2; a helper error message is
                    ' shown when it gives one, otherwise a generic message is shown.
                    lResultado = .Guardar(False, 2, lFolioEntrada, mensajeErrorLote)
                    If lResultado = False Then
                        If mensajeErrorLote.Length > 0 Then
                            Me.mostrarMensaje(mensajeErrorLote)
                        Else
                            Me.mostrarMensaje("No se pudieron realizar las Salidas", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End If

                        If usaTransaccionInterna Then lcnConexion.RollbackTran()
                        Return False
                    End If

                    .limpiarDatos()
                    .prDTinventariosLotes = ldtLotesFaltantes.Copy
                    ' ldtLotesFaltantes is saved next, with mode 1. An empty table is still passed
                    ' to the helper.
                    lResultado = .Guardar(False, 1, lFolioEntrada, mensajeErrorLote)
                    If lResultado = False Then
                        If mensajeErrorLote.Length > 0 Then
                            Me.mostrarMensaje(mensajeErrorLote)
                        Else
                            Me.mostrarMensaje("No se pudieron realizar las Entradas", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End If

                        If usaTransaccionInterna Then lcnConexion.RollbackTran()
                        Return False
                    End If

                End With


                If usaTransaccionInterna Then lcnConexion.CommitTran()

                Return lResultado
            Else
                ' No lot differs, so nothing is written and the method returns False.
                Return False
            End If


        Catch ex As Exception
            If usaTransaccionInterna Then lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar el ajuste por lotes", ex)
        End Try
    End Function
#Region "Eventos tecladoy mouse de componentes"

    ''' <summary>
    ''' F2 starts a new adjustment and F12 saves, the same as the two buttons.
    ''' </summary>
    Private Sub invFrmInventarioIndividual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    btnNuevo_Click(sender, e)
                Case Keys.F12
                    btnAjustar_Click(sender, New System.EventArgs)
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub invFrmInventarioIndividual_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' The grid is reset to highlight single cells and the screen is cleared when the form
            ' opens.
            grdDetalle.MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell
            Nuevo()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConsulta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConsulta.KeyPress
        Try
            ' Once the trimmed code reaches 14 characters, every key except Backspace is
            ' swallowed.
            If txtConsulta.Text.Trim.Length = 14 Then
                If e.KeyChar <> vbBack Then
                    e.Handled = True
                End If
            End If
            ' '?' opens the quick-search grid over ldtlistadoProductos. It searches
            ' codigoRelacionado and filters by description, then returns focus to the code box
            ' with the caret at the end of the text.
            If e.KeyChar = "?" Then
                EntradaDatosConsultaRapida = sender.Name
                MyBase.txtConsulta_KeyPress(sender, e)
                ' This is checked again after the base handler has run, and the grid is set up
                ' only if the key is still '?'.
                If e.KeyChar = "?" Then
                    GridConsultaRapidaColumnaBusqueda = "codigoRelacionado"
                    GridConsultaRapidaColumnaFiltro = "descripcionProducto"
                    EntradaDatosConsultaRapida = sender.Name
                    GridConsultaRapidaDT = Me.ldtlistadoProductos
                    FormatoGridConsultaRapidaProductos()
                    Me.grdConsultaRapida.Visible = True
                    Me.grdConsultaRapida.Focus()
                    grdConsultaRapida.Row = 0
                    sender.Focus()
                    sender.SelectionStart = sender.Text.Trim.Length
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConsulta_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtConsulta.PreviewKeyDown
        Try
            ' Enter with a non-blank code resolves it to a product code; 0 means no product, so
            ' the box is cleared and focus stays there.
            If e.KeyCode = Keys.Return Then
                If Not txtConsulta.Text.Trim = "" Then
                    iCProd = obtenerCodProducto()

                    If iCProd = 0 Then
                        mostrarMensaje(40)
                        Me.txtConsulta.Value = String.Empty
                        txtConsulta.Focus()
                        Exit Sub
                    End If

                    Consultar(iCProd)
                    ' The resolved code is stored as text for the later save and lot checks.
                    Me.lCodigoProducto = CStr(iCProd)
                    Me.lComponentesInicializados = False
                    AvanzarControlEnter = False
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the code box text into an internal product code. It strips any quantity prefix ending
    ''' in '*' and any leading '?', and prefers the quick-search selection when that grid is
    ''' visible. It returns 0 when no product matches.
    ''' </summary>
    Private Function obtenerCodProducto() As Integer

        Try
            Dim iCodProducto As New ModuloCatalogos.ProductosDS.ProductosCodigosDTDataTable
            Dim lDTum As New ModuloCatalogos.ProductosDS.ProductosCodigosDTDataTable

            Dim sCod As String = String.Empty
            ' InStr is 1-based and returns 0 when there is no match. For "3*7501" it gives 2, so
            ' Substring(2) keeps "7501"; with no '*', Substring(0) keeps the whole text.
            Dim iPos As Integer = InStr(txtConsulta.Text.Trim.ToString(), "*")
            sCod = txtConsulta.Text.Trim.Substring(iPos).ToString()

            If sCod.StartsWith("?") Then
                iPos = InStr(sCod.Trim, "?")
                sCod = sCod.Substring(iPos).ToString()
            End If

            ' A visible quick-search grid overrides the typed text with its current row's code.
            If grdConsultaRapida.Visible = True Then
                sCod = grdConsultaRapida.Item(grdConsultaRapida.Row, "codigoRelacionado")
            End If

            ' The same lookup runs twice: the first result supplies the unit, which falls back to
            ' 1, and the second supplies the product code.
            lClsProductos.FillDataProductosCodigos(sCod, lDTum)

            If lDTum.Rows.Count > 0 Then
                iUnidad = lDTum.Rows(0)("unidad")
            Else
                iUnidad = 1
            End If

            lClsProductos.FillDataProductosCodigos(sCod, iCodProducto)

            If iCodProducto.Rows.Count > 0 Then
                Return iCodProducto.Rows(0)("CodigoProducto")
            Else
                Return 0
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el código del producto.", ex)
        End Try
    End Function


    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            ' The value returned by the quick search goes into the String field, so the
            ' code-string overload of Consultar runs.
            lCodigoProducto = ConsultaRapidaValorRegresado
            Consultar(lCodigoProducto)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdConsultaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdConsultaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Return Then
                ' Enter on the quick-search grid does the same as a double-click.
                lCodigoProducto = ConsultaRapidaValorRegresado
                Consultar(lCodigoProducto)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnAjustar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAjustar.Click
        Try

            Guardar()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Try

            Nuevo()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConteo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConteo.KeyPress
        Try

            ' A decimal point is only accepted for bulk ("G") products, so unit products are
            ' counted in whole pieces.
            If e.KeyChar = "." AndAlso EsGranel = False Then
                e.Handled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConteo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtConteo.Leave
        Try

            ' Leaving the count box empty stores 0, so the save never converts an empty text.
            If CType(sender, C1.Win.C1Input.C1TextBox).Text = "" Then
                CType(sender, C1.Win.C1Input.C1TextBox).Value = 0.0
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtConteo_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtConteo.Validating
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs after a cell is committed. It fills in defaults, checks for repeated lots and the
    ''' expiry rules, and then moves the cursor through the entry order lot, expiry, count, next
    ''' row. An Exit Sub on a failed check skips that cursor movement.
    ''' </summary>
    Private Sub grdDetalle_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdDetalle.AfterColUpdate
        Dim ldFechaActual As Date
        Dim lMeses As Integer
        Dim lbLoteRepetido As Boolean
        Try
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)
                Select Case e.ColIndex
                    Case col.numeroLote
                        ' A null lot number becomes an empty string so the comparisons below work.
                        If .Item(.Row, col.numeroLote) Is DBNull.Value Then
                            .Item(.Row, col.numeroLote) = ""

                        End If

                        ' BeforeColEdit only lets the lot number change on user-added rows, so
                        ' these defaults never overwrite loaded rows. A new lot gets this product
                        ' and branch, the current month, system 0, count 0 and eliminar True.
                        ldFechaActual = Me.lClsInventarios.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.Sin_Hora)
                        ldFechaActual = New Date(ldFechaActual.Year, ldFechaActual.Month, 1)
                        .Item(.Row, col.codigoProducto) = lClsProductos.prUnRegistro(ModuloCatalogos.Productos.campo.codigo)
                        .Item(.Row, col.codigoSucursal) = lClsConfiguracionGeneral.prCodigoSucursal
                        .Item(.Row, col.fechaCaducidad) = ldFechaActual
                        .Item(.Row, col.existenciaTeorica) = "0"
                        .Item(.Row, col.existenciaFisica) = "0"
                        .Item(.Row, col.eliminar) = True
                        ' A repeated lot number brings back the value saved by
                        ' grdDetalle_BeforeColUpdate and then clears that saved value.
                        If .Item(.Row, col.numeroLote) <> "" Then
                            'Ahora validamos los repetidos
                            lbLoteRepetido = Me.verificaLotesRepetidos(.Item(.Row, col.numeroLote), .Row, 0)
                            If lbLoteRepetido = True Then
                                Me.mostrarMensaje(ModuloInventarios.InventariosLote.MensajeError.existeEstelote)
                                .Col = col.numeroLote
                                .Item(.Row, col.numeroLote) = Me.lLoteAnterior
                                Me.lLoteAnterior = ""
                                Exit Sub
                            End If
                        End If
                        .Col += 1
                        Exit Select
                    ' The expiry must be at least prMesesCaducidad whole months past the current
                    ' month; when it is not, editing stays open on the cell.
                    Case col.fechaCaducidad
                        If Not .Item(.Row, col.fechaCaducidad) Is DBNull.Value Then

                            ldFechaActual = Me.lClsInventariosLote.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.Sin_Hora)
                            ldFechaActual = New Date(ldFechaActual.Year, ldFechaActual.Month, 1)

                            If lClsConfiguracionGeneral.prMesesCaducidad > 0 Then
                                lMeses = DateDiff(DateInterval.Month, ldFechaActual, .Item(.Row, col.fechaCaducidad))

                                If lMeses < lClsConfiguracionGeneral.prMesesCaducidad Then
                                    mostrarMensaje(246)
                                    Me.grdDetalle.EditActive = True
                                    .Focus()
                                    Exit Sub
                                End If
                            End If


                            ' When the lot helper reports this lot, the message quotes the first
                            ' expiry date in its table and the cursor stays on the date.
                            If Me.lClsInventariosLote.BuscaLotesRepetidos(lCodigoProducto, Me.lClsConfiguracionGeneral.prCodigoSucursal, .Item(.Row, col.numeroLote), .Item(.Row, col.fechaCaducidad)) Then
                                Me.mostrarMensaje("El lote '" & .Item(.Row, col.numeroLote).ToString & "' se encuentra registrado con una fecha de caducidad diferente '" & Me.lClsInventariosLote.prDTinventariosLotes.Rows(0).Item("fechaCaducidad").ToString("MMM/yyyy") & "' es necesario que tenga la misma fecha de caducidad", cnfFrmMensajes.tipoBotones.OK, 1)
                                .Col = col.fechaCaducidad
                                Exit Sub
                            End If


                        End If
                        Exit Select
                    Case col.existenciaFisica
                        ' A null or empty count becomes 0.
                        If .Item(.Row, .Col) Is DBNull.Value Then
                            .Item(.Row, .Col) = 0
                        ElseIf CStr(.Item(.Row, .Col)).ToString = "" Then
                            .Item(.Row, .Col) = 0
                        End If
                        ' Nonzero counts are checked against the other rows' lot numbers; on a
                        ' match the count is reset to 0.
                        If .Item(.Row, col.existenciaFisica) <> 0 Then
                            'Ahora validamos los repetidos
                            lbLoteRepetido = Me.verificaLotesRepetidos(.Item(.Row, col.numeroLote), .Row, .Item(.Row, col.existenciaFisica))
                            If lbLoteRepetido = True Then
                                Me.mostrarMensaje(ModuloInventarios.InventariosLote.MensajeError.existeEstelote)
                                Me.grdDetalle.Focus()
                                .Col = col.existenciaFisica
                                .Item(.Row, col.existenciaFisica) = 0
                                Me.lLoteAnterior = ""
                                Exit Sub
                            End If
                        End If
                        Exit Select
                End Select
            End With

            ' The cursor advances only when all checks passed. After a count it also refreshes the
            ' totals and moves to the lot column of the next row.
            With grdDetalle
                Select Case e.ColIndex
                    Case col.fechaCaducidad
                        .Col = col.existenciaFisica
                    Case col.numeroLote
                        .Col = col.fechaCaducidad
                    Case col.existenciaFisica
                        Me.calcularTotales()
                        .Row += 1
                        .Col = col.numeroLote
                        Exit Select
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdDetalle_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdDetalle.BeforeColEdit
        Try
            With Me.grdDetalle
                Select Case e.ColIndex
                    Case col.numeroLote, col.fechaCaducidad
                        ' Rows loaded from stock hold False in col.eliminar, while a new
                        ' row holds True or an empty cell, so its lot and date stay editable. The
                        ' date needs a lot number first and the count needs a date, which keeps
                        ' the entry order lot, date, count.
                        If Me.grdDetalle.Item(.Row, col.eliminar).ToString = "False" Then
                            e.Cancel = True
                        End If
                        If e.ColIndex = col.fechaCaducidad Then
                            If Me.grdDetalle.Item(.Row, col.numeroLote).ToString = "" Then
                                e.Cancel = True
                            End If
                        End If
                    ' The system quantity is never editable.
                    Case Is = col.existenciaTeorica
                        e.Cancel = True

                    Case Is = col.existenciaFisica
                        If Me.grdDetalle.Item(.Row, col.fechaCaducidad).ToString = "" Then
                            e.Cancel = True
                        End If

                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Dim lFechaAnterior As String
    Dim lLoteAnterior As String
    ''' <summary>
    ''' Saves the previous lot number and expiry before a cell is committed; AfterColUpdate puts the
    ''' lot number back when it turns out to be repeated.
    ''' </summary>
    Private Sub grdDetalle_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdDetalle.BeforeColUpdate
        Try
            With CType(sender, C1.Win.C1TrueDBGrid.C1TrueDBGrid)

                Select Case e.ColIndex
                    Case col.fechaCaducidad
                        Me.lFechaAnterior = e.OldValue.ToString
                    Case col.numeroLote
                        Me.lLoteAnterior = e.OldValue.ToString
                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub
    Private Sub grdDetalle_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdDetalle.Error
        Try
            ' Every grid error is marked handled; only the number-parse failure shows a message,
            ' and any other error passes silently.
            e.Handled = True
            '   Just damp the error.
            If e.Exception.Message = "Input string was not in a correct format." Then
                mostrarMensaje("Escriba una cantidad válida", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdDetalle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdDetalle.KeyDown
        Try
            With Me.grdDetalle
                Select Case e.KeyCode
                    ' Delete removes only user-added rows (eliminar other than "False"), only
                    ' outside edit mode, and only rows below the table count, which excludes the
                    ' new-row line.
                    Case Keys.Delete
                        If Me.ldtAjustesLote.Rows.Count > 0 Then
                            If .Row < Me.ldtAjustesLote.Rows.Count Then
                                If Me.grdDetalle.Item(.Row, col.eliminar).ToString <> "False" And .EditActive = False Then
                                    .Delete()
                                    ' AcceptChanges drops the deleted row from the table, so the
                                    ' totals, cambiosLotes and the sum checks no longer see it.
                                    Me.ldtAjustesLote.AcceptChanges()
                                    Me.calcularTotales()
                                End If
                            End If
                        End If

                End Select
            End With
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdDetalle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdDetalle.KeyPress
        Try
            ' Lot numbers pass through the helper's alphanumeric filter, have spaces turned into a
            ' null character and are upper-cased. Counts pass through the numeric filter.
            If grdDetalle.Col = col.numeroLote Then
                lClsInventariosLote.CampoAlfanumerico(e, "")
                If e.KeyChar = ChrW(Keys.Space) Then
                    e.KeyChar = Chr(Keys.None)
                End If
                e.KeyChar = UCase(e.KeyChar)
            ElseIf grdDetalle.Col = col.existenciaFisica Then
                lClsInventarios.CampoNumerico(e)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
#End Region
End Class
