' Lets a user pick a product by typed code or a quick-search grid, then lists its stock movements
' at the configured branch between two dates, with the stock before and after the range. For
' products handled by lot, Consultar() also loads every lot movement in the range and each lot's
' stock just before that movement. When the row changes in the movements grid, the hidden folio
' column is matched against those two tables to fill the lot grid. A separate panel shows current
' stock per lot, and printing reads a report table that Consultar() rebuilds. The lookup handlers
' must set lCodigoProducto before Consultar() runs, because the range query reads only that field
' and never re-reads the text box.
Imports ModuloCatalogos
Imports ModuloInventarios

Public Class invFrmConsultaMovimientos
    Inherits cnfFrmBase
    ''' <summary>
    ''' Business objects built over the form's connection in the constructor and reused for every
    ''' lookup and query.
    ''' </summary>
    Private lClsProductos As Productos
    Private lClsInventarios As Inventarios
    ''' <summary>
    ''' Result of the last range query. It is Nothing until the first Consultar(), and
    ''' FormatoGridMovimientos does nothing while it is Nothing. Each query replaces the object, so
    ''' the grid must be re-bound afterwards.
    ''' </summary>
    Private lDtMovimientos As DataTable
    ''' <summary>
    ''' Copy of the movement rows that feeds the printed report. When it is empty, fnReporte shows
    ''' nothing and returns False.
    ''' </summary>
    Private ldtReporteIndividual As InventariosDS.invRptMovIndividualDataTable
    ''' <summary>
    ''' Bound to grdDetalle once in configuraGrid. It is refilled each time the lot-stock panel
    ''' opens.
    ''' </summary>
    Private ldtExistenciasLote As InventariosLoteDS.ExistenciasLoteDTDataTable
    ''' <summary>
    ''' Bound to grdMovimientosLote. It is cleared and rebuilt on every row change of
    ''' grdMovimientos.
    ''' </summary>
    Private ldtMovimientosLote As InventariosDS.MovimientosLoteDTDataTable
    ''' <summary>
    ''' One row per lot movement, holding that lot's stock at the movement's date. It is looked up
    ''' by folio, expiry date and lot number.
    ''' </summary>
    Private ldtKardexExistenciaLote As InventariosDS.invKardexExistenciaLoteDataTable
    ''' <summary>
    ''' Lot movements for the chosen range and year. Consultar() fills it only when the product has
    ''' movements in the range.
    ''' </summary>
    Private ldtKardexLote As InventariosDS.invKardexLotesDTDataTable
    ''' <summary>
    ''' Product code the range query and the lot panel work on. Limpiar sets it to 0, and the Enter
    ''' or quick-search handlers set it.
    ''' </summary>
    Private lCodigoProducto As Integer
    Private lFechaInicial, lFechaFinal As Date
    ''' <summary>
    ''' Set True only while the code itself blanks txtConsulta after a failed lookup.
    ''' </summary>
    Private lAbortaChange As Boolean
    Private lComponentesInicializados As Boolean
    ''' <summary>
    ''' When True, quantities use the bulk number format instead of the unit format. A unit of
    ''' measure of "G" sets it.
    ''' </summary>
    Private lGranel As Boolean
    Private lDecimales As Int16
    ''' <summary>
    ''' Column positions in grdMovimientos. Their order must match the column order of the table
    ''' ConsultaMovimientos returns. Position 6, the folio, stays hidden but is read to link a
    ''' movement to its lot rows.
    ''' </summary>
    Private Enum ColumnasGridMovimientos
        lColFecha
        lColTipoMovimiento
        lColReferencia
        lColEntrada
        lColSalida
        lColExistencia
        lColFolioMovimiento
    End Enum
    ''' <summary>
    ''' Code resolved by the last Enter in txtConsulta. iUnidad gets the unit from the related-code
    ''' lookup and falls back to 1.
    ''' </summary>
    Private iCProd As Integer = 0
    Private iUnidad As Integer = 0
    Private Enum colExistLote
        codigoProducto
        codigoSucursal
        numeroLote
        fechaCaducidad
        existenciaActual
    End Enum

    ''' <summary>
    ''' Column positions in grdMovimientosLote. They must follow the argument order of
    ''' AddMovimientosLoteDTRow in the row-change handler.
    ''' </summary>
    Private Enum colMovLote
        numeroLote
        fechaCaducidad
        existenciaInicial
        entrada
        salida
        existenciaFinal
    End Enum
    ''' <summary>
    ''' Creates the business objects and the empty typed tables, loads the product list used by
    ''' quick search, highlights the labels and binds the lot-stock grid. Any failure is rethrown
    ''' wrapped in one construction error.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        Try
            Me.InitializeComponent()
            lClsConfiguracionGeneral = cnf
            lClsProductos = New Productos(cn)
            lClsInventarios = New Inventarios(cn)
            ' Reads the branch from lClsConfiguracionGeneral, so the configuration must be
            ' assigned first. The list filled here becomes the quick-search source when "?" is
            ' typed.
            lClsProductos.FillDataListadoProductos(0, 1, lClsConfiguracionGeneral.prCodigoSucursal, ldtlistadoProductos, 1)
            ldtReporteIndividual = New InventariosDS.invRptMovIndividualDataTable
            ldtExistenciasLote = New InventariosLoteDS.ExistenciasLoteDTDataTable
            ldtMovimientosLote = New InventariosDS.MovimientosLoteDTDataTable
            ldtKardexExistenciaLote = New InventariosDS.invKardexExistenciaLoteDataTable
            ldtKardexLote = New InventariosDS.invKardexLotesDTDataTable

            MuestraEtiquetaResaltada(lblProducto, AlineacionTexto.Izquierda)
            MuestraEtiquetaResaltada(lblExistenciaInicial, AlineacionTexto.Derecha)
            MuestraEtiquetaResaltada(lblExistenciaFinal, AlineacionTexto.Derecha)
            ' Must follow the creation of ldtExistenciasLote, because configuraGrid binds
            ' grdDetalle to it and reads its column names.
            Me.configuraGrid()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la forma", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Re-binds grdMovimientos to whatever table lDtMovimientos now holds, then reapplies
    ''' visibility, captions, alignment, locking, widths and formats. It then binds and formats the
    ''' lot grid. It is called after every clear and after a query that returned data.
    ''' </summary>
    Private Sub FormatoGridMovimientos()
        Try
            With grdMovimientos

                ' Leaving here also skips the lot-grid setup further down. Before the first query,
                ' only the clear paths reach this method, and they stop here.
                If lDtMovimientos Is Nothing Then
                    Exit Sub
                End If

                .DataSource = lDtMovimientos
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .AllowDelete = False
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColFecha).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColTipoMovimiento).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColReferencia).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColEntrada).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColSalida).Visible = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColExistencia).Visible = True
                ' The folio is hidden but stays in the data. grdMovimientos_RowColChange reads it
                ' from the current row.
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColFolioMovimiento).Visible = False

                .Columns(ColumnasGridMovimientos.lColFecha).Caption = "Fecha"
                .Columns(ColumnasGridMovimientos.lColTipoMovimiento).Caption = "Movimiento"
                .Columns(ColumnasGridMovimientos.lColReferencia).Caption = "Referencia"
                .Columns(ColumnasGridMovimientos.lColEntrada).Caption = "Entrada"
                .Columns(ColumnasGridMovimientos.lColSalida).Caption = "Salida"
                .Columns(ColumnasGridMovimientos.lColExistencia).Caption = "Existencia"

                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColFecha).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColTipoMovimiento).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColReferencia).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColEntrada).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColSalida).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColExistencia).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColFecha).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColTipoMovimiento).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColReferencia).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColEntrada).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColSalida).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColExistencia).Locked = True
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColFolioMovimiento).Locked = True

                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColFecha).Width = 100
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColTipoMovimiento).Width = 380
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColReferencia).Width = 100
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColEntrada).Width = 80
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColSalida).Width = 80
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColExistencia).Width = 80

                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColFecha).DataColumn.NumberFormat = " dd/MMM/yyyy "
                ' The bulk or unit format is chosen from lGranel as it stands at the moment of
                ' formatting, so the lookup that sets it must run before this.
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColEntrada).DataColumn.NumberFormat = IIf(lGranel, FORMATCantProductosGranel, FORMATCantProductosUnidad)
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColSalida).DataColumn.NumberFormat = IIf(lGranel, FORMATCantProductosGranel, FORMATCantProductosUnidad)
                .Splits(0).DisplayColumns(ColumnasGridMovimientos.lColExistencia).DataColumn.NumberFormat = IIf(lGranel, FORMATCantProductosGranel, FORMATCantProductosUnidad)

            End With


            ' The Allow flags below are on, but the loop after them locks every column, so cell
            ' contents cannot be typed into.
            With grdMovimientosLote
                .DataSource = ldtMovimientosLote
                .DataMember = ldtMovimientosLote.TableName

                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = True
                .AllowSort = False
                .AllowDelete = True
                .AllowAddNew = True

                ' Locks by index across every column in the bound table, including any that get no
                ' caption below.
                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).Locked = True
                Next
                .Columns(colMovLote.numeroLote).Caption = "Lote"
                .Columns(colMovLote.fechaCaducidad).Caption = "Fecha Caducidad"
                .Columns(colMovLote.existenciaInicial).Caption = "Existencia Inicial"
                .Columns(colMovLote.entrada).Caption = "Entrada"
                .Columns(colMovLote.salida).Caption = "Salida"
                .Columns(colMovLote.existenciaFinal).Caption = "Existencia Final"

                .Splits(0).DisplayColumns(colMovLote.numeroLote).Width = 180
                .Splits(0).DisplayColumns(colMovLote.fechaCaducidad).Width = 130
                .Splits(0).DisplayColumns(colMovLote.existenciaInicial).Width = 150
                .Splits(0).DisplayColumns(colMovLote.entrada).Width = 100
                .Splits(0).DisplayColumns(colMovLote.salida).Width = 100
                .Splits(0).DisplayColumns(colMovLote.existenciaFinal).Width = 100

                ' Expiry dates show only month and year.
                .Splits(0).DisplayColumns(colMovLote.fechaCaducidad).DataColumn.NumberFormat = " MMM/yyyy "

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de dar formato al grid de consulta de movimientos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once from the constructor. It binds grdDetalle to the lot-stock table, hides the
    ''' product, related-code and branch keys, and sets the lot, expiry and quantity columns.
    ''' </summary>
    Private Sub configuraGrid()
        Try
            With Me.grdDetalle
                .DataSource = Me.ldtExistenciasLote
                .DataMember = Me.ldtExistenciasLote.TableName

                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .AllowDelete = False

                'codigoProducto
                .Splits(0).DisplayColumns(ldtExistenciasLote.codigoProductoColumn.ColumnName).Visible = False
                'codigoRelacionado
                .Splits(0).DisplayColumns(ldtExistenciasLote.codigoRelacionadoColumn.ColumnName).Visible = False
                'codigoSucursal
                .Splits(0).DisplayColumns(ldtExistenciasLote.codigoSucursalColumn.ColumnName).Visible = False

                .Splits(0).DisplayColumns(ldtExistenciasLote.numeroLoteColumn.ColumnName).Width = 150
                .Columns(ldtExistenciasLote.numeroLoteColumn.ColumnName).Caption = "Lote"
                .Splits(0).DisplayColumns(ldtExistenciasLote.numeroLoteColumn.ColumnName).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                ' DataWidth caps how many characters the lot column accepts.
                .Columns(ldtExistenciasLote.numeroLoteColumn.ColumnName).DataWidth = 15

                .Splits(0).DisplayColumns(ldtExistenciasLote.fechaCaducidadColumn.ColumnName).Width = 150
                .Columns(ldtExistenciasLote.fechaCaducidadColumn.ColumnName).Caption = "Fecha Caducidad"
                .Columns(ldtExistenciasLote.fechaCaducidadColumn.ColumnName).NumberFormat = "MMM/yyyy"

                .Columns(ldtExistenciasLote.existenciaActualColumn.ColumnName).Caption = "Cantidad"
                .Columns(ldtExistenciasLote.existenciaActualColumn.ColumnName).DataWidth = 9
                .Columns(ldtExistenciasLote.existenciaActualColumn.ColumnName).NumberFormat = "###,###,##0"

                ' The table is still empty at construction, so this points the grid at row 0.
                .Row = ldtExistenciasLote.Rows.Count
                .HeadingStyle.Font = New Font("Arial", 9.75!, FontStyle.Bold, GraphicsUnit.Point)
            End With
            ' The shared grid styling from the base form is applied after the column settings
            ' above.
            CaracteristicasTrueBDGrid(grdDetalle)
        Catch ex As Exception
            Throw New Exception("Error al tratar de referenciar el grid", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Public reset entry. The form's Load event and the new button both use it.
    ''' </summary>
    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the form to an empty search. It clears the code, the dates, the labels and every
    ''' table, hides the lot grid and the lot panel, and puts focus back in the search box.
    ''' FormatoGridMovimientos runs after lDtMovimientos is cleared so the grid shows the emptied
    ''' table.
    ''' </summary>
    Private Sub Limpiar()
        Try
            ' Setting Text raises txtConsulta_TextChanged2, which resets the same labels and dates
            ' a second time.
            txtConsulta.Text = ""
            lblProducto.Text = ""
            Dim lFechaActual As Date = Date.Today
            Me.lCodigoProducto = 0
            Me.ldtReporteIndividual.Clear()
            dtFechaInicial.Value = lFechaActual.Date
            dtFechaFinal.Value = lFechaActual.Date
            ' The opening-stock label shows "0" while the closing label stays blank until a query
            ' runs.
            lblExistenciaInicial.Text = "0"
            lblExistenciaFinal.Text = ""

            If Not lDtMovimientos Is Nothing Then
                lDtMovimientos.Clear()
            End If
            Me.txtConsulta.Focus()
            Me.FormatoGridMovimientos()
            ' Hides the lot grid, gives the movements grid its full 320 height and disables the
            ' lot-stock button (and with it F4).
            Me.mostrarMovimientosLote(False)
            pnlExistenciasPorLote.Visible = False
            lComponentesInicializados = True

            ' Both Rows.Clear and Clear run on the lot-movement table; the result is the same
            ' empty table.
            ldtExistenciasLote.Rows.Clear()
            ldtMovimientosLote.Rows.Clear()
            ldtKardexExistenciaLote.Rows.Clear()
            ldtKardexLote.Rows.Clear()
            ldtMovimientosLote.Clear()
        Catch ex As Exception
            Throw New Exception("Error la tratar de limpiar", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resolves a product code chosen by Enter or quick search. It runs ConsultaMovimientos for
    ''' today with zero opening stock in code-lookup mode, takes the code and description from
    ''' columns 0 and 1 of the first row, then loads the product to decide whether the lot grid
    ''' shows. It returns True when a row came back. The date-range query still needs the query
    ''' button or F3.
    ''' </summary>
    Private Function Consultar(ByVal codigoProducto As Integer) As Boolean
        Try
            Dim lDatosConsulta As DataTable = lClsInventarios.ConsultaMovimientos(lClsConfiguracionGeneral.prCodigoSucursal, codigoProducto, Now.Date, Now.Date, 0, ModuloInventarios.Inventarios.TraeDatosInventario.PorCodigoProducto, Nothing)
            If lDatosConsulta.Rows.Count > 0 Then
                ' The text must be set before the label. Changing the text raises TextChanged2,
                ' which blanks lblProducto and moves both date pickers back to today.
                txtConsulta.Text = lDatosConsulta.Rows(0)(0)
                lblProducto.Text = lDatosConsulta.Rows(0)(1)
                Consultar = True
                Dim objProducto As New Productos(lcnConexion)
                If objProducto.fillData(codigoProducto) Then
                    ' The product's unLote flag decides whether the lot grid and the lot-stock
                    ' button are shown.
                    If objProducto.prUnRegistro(Productos.campo.unLote) Then
                        Me.mostrarMovimientosLote(True)
                    Else
                        Me.mostrarMovimientosLote(False)
                    End If
                End If
            Else
                ' No matching row: the text box is blanked and False is returned, leaving
                ' lCodigoProducto as the caller set it.
                lAbortaChange = True
                txtConsulta.Text = ""
                lAbortaChange = False
                Consultar = False
            End If
            ' Here the flag matches the result, while the barcode overload below stores its
            ' opposite.
            lComponentesInicializados = Consultar
        Catch ex As Exception
            Throw New Exception("", ex)
        End Try
    End Function

    ''' <summary>
    ''' Barcode lookup. It sets lCodigoProducto and lGranel from the product record, then takes the
    ''' description from the same today-only movement query. An unknown barcode returns False before
    ''' any query, leaving the labels as they were.
    ''' </summary>
    Private Function Consultar(ByVal codigoBarras As String) As Boolean
        Try
            lClsProductos.fillData(codigoBarras)
            lGranel = False
            If lClsProductos.hayDatos Then
                lCodigoProducto = lClsProductos.prUnRegistro(Productos.campo.codigoProducto)
                ' Only the unit of measure "G" selects bulk formatting; any other value uses unit
                ' formatting.
                lGranel = IIf(lClsProductos.prUnRegistro(Productos.campo.unidadMedida) = "G", True, False)
            Else
                lComponentesInicializados = True
                Return False
            End If

            Dim lDatosConsulta As DataTable = lClsInventarios.ConsultaMovimientos(lClsConfiguracionGeneral.prCodigoSucursal, lCodigoProducto, Now.Date, Now.Date, 0, ModuloInventarios.Inventarios.TraeDatosInventario.PorCodigoProducto, Nothing)
            If lDatosConsulta.Rows.Count > 0 Then
                lblProducto.Text = lDatosConsulta.Rows(0)("descripcionProducto")
                Consultar = True
            Else
                lAbortaChange = True
                txtConsulta.Text = ""
                lAbortaChange = False
                Consultar = False
            End If
            ' Both stock labels are reset to a zero in the format of the product just found.
            lblExistenciaInicial.Text = Format(0, IIf(lGranel, FORMATCantProductosGranel, FORMATCantProductosUnidad))
            lblExistenciaFinal.Text = Format(0, IIf(lGranel, FORMATCantProductosGranel, FORMATCantProductosUnidad))
            lComponentesInicializados = Not Consultar
            Return Consultar
        Catch ex As Exception
            Throw New Exception("", ex)
        End Try
    End Function

    ''' <summary>
    ''' Main range query. It checks that a code was entered, takes the opening stock at the start
    ''' date, then fetches the range movements with that opening stock passed in. The closing stock
    ''' is opening plus total entries minus total exits. When there are movements, it also builds
    ''' the lot tables, copies the rows to the report table, fills the labels and formats the grid.
    ''' </summary>
    Private Sub Consultar()
        Try
            Dim lDtExistenciaInicial As New DataTable
            Dim lDtExistEnLote As New DataTable
            Dim dr As DataRow
            Dim lExistencia As Double
            Dim anio As String
            Dim lRespuesta As Inventarios.RespuestaTraerDatos
            ldtKardexLote.Clear()
            ldtKardexExistenciaLote.Clear()
            ' The year sent to the lot queries comes from the configuration's current date, not
            ' from the chosen date range.
            anio = lClsConfiguracionGeneral.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.fechaActualAnio).Year.ToString
            'Valida que se tenga un codigo a consultar
            If txtConsulta.Text.Trim.Length = 0 Then
                Me.mostrarMensaje(156)
                Me.txtConsulta.Focus()
                Exit Sub
            End If
            lFechaInicial = dtFechaInicial.Value
            lFechaFinal = dtFechaFinal.Value

            ' Opening stock for the start date. When no row comes back, lExistencia stays 0.
            lClsInventarios.traerExistenciaInicial(lCodigoProducto, lClsConfiguracionGeneral.prCodigoSucursal, lFechaInicial.Date, lFechaInicial.Date, lDtExistenciaInicial, 5)
            If lDtExistenciaInicial.Rows.Count > 0 Then
                lExistencia = lDtExistenciaInicial.Rows(0)("Existencia")
            End If
            ' The opening stock is passed in along with the range. lRespuesta is read further down
            ' to choose between formatting the grid and showing a message.
            lDtMovimientos = lClsInventarios.ConsultaMovimientos(lClsConfiguracionGeneral.prCodigoSucursal, lCodigoProducto, lFechaInicial.Date, lFechaFinal.Date, lExistencia, ModuloInventarios.Inventarios.TraeDatosInventario.Todo, lRespuesta)
            Dim Existencia As Double
            If lDtMovimientos.Rows.Count > 0 Then
                ' Example: opening stock 10, entries 5 and 3, exits 4 give a closing stock of 10 +
                ' 8 − 4 = 14. With no movements, the else branch keeps the closing stock equal to
                ' the opening stock.
                Existencia = lExistencia + lDtMovimientos.Compute("Sum(Entrada)", "") - lDtMovimientos.Compute("Sum(Salida)", "")
                ' Lot data loads only when the product had movements in the range. Otherwise the
                ' lot tables stay empty from the clears at the top.
                lClsInventarios.TraerMovimientosInventarioLote(lClsConfiguracionGeneral.prCodigoSucursal, lCodigoProducto, anio, 0, lFechaInicial, lFechaFinal, ldtKardexLote, 1)
                If ldtKardexLote.Rows.Count > 0 Then
                    For Each r As InventariosDS.invKardexLotesDTRow In ldtKardexLote
                        With r
                            ' A fresh table is used for each lot line, so a lot with no stock row
                            ' cannot inherit the previous lot's value.
                            lDtExistEnLote = New DataTable
                            ' Gets the stock of this lot, by branch, product, expiry and lot
                            ' number, at the date of this movement.
                            lClsInventarios.TraerExistenciaInicialLote(.codigoSucursal, .codigoProducto, anio, 0, .fecha, .fechaCaducidad, .numeroLote, lDtExistEnLote, 1)
                            If lDtExistEnLote.Rows.Count > 0 Then
                                ldtKardexExistenciaLote.AddinvKardexExistenciaLoteRow(.folioMovimiento, .codigoSucursal, .codigoProducto, .fechaCaducidad, .numeroLote, .tipoAfectacion, .cantidad, .fecha, lDtExistEnLote.Rows(0)(0))
                            Else
                                ' When the lot has no stock row, the line is stored with 0 as its
                                ' opening stock.
                                ldtKardexExistenciaLote.AddinvKardexExistenciaLoteRow(.folioMovimiento, .codigoSucursal, .codigoProducto, .fechaCaducidad, .numeroLote, .tipoAfectacion, .cantidad, .fecha, 0)
                            End If
                        End With

                    Next
                End If
            Else
                Existencia = lExistencia
            End If
            ' Rebuilt from the new movements on every query. Printing reads only this table, so it
            ' always reflects the last successful query.
            ldtReporteIndividual.Clear()
            If lDtMovimientos.Rows.Count > 0 Then
                For Each dr In lDtMovimientos.Rows
                    With dr
                        ldtReporteIndividual.AddinvRptMovIndividualRow(.Item("Fecha"), .Item("Movimiento"), .Item("Referencia"), .Item("Entrada"), .Item("Salida"), .Item("Existencia"))
                    End With
                Next
            End If
            lblExistenciaInicial.Text = Format(lExistencia, IIf(lGranel, FORMATCantProductosGranel, FORMATCantProductosUnidad))
            lblExistenciaFinal.Text = Format(Existencia, IIf(lGranel, FORMATCantProductosGranel, FORMATCantProductosUnidad))
            ' ConDatos formats the grid and SinDatos shows a numbered message. Any other response
            ' does neither.
            Select Case lRespuesta
                Case Inventarios.RespuestaTraerDatos.ConDatos
                    Me.FormatoGridMovimientos()
                    ' Moves the current column away and back. This raises RowColChange for the
                    ' current row, so the lot grid fills without the user moving.
                    grdMovimientos.Col = grdMovimientos.Col + 1
                    grdMovimientos.Col = grdMovimientos.Col - 1
                Case Inventarios.RespuestaTraerDatos.SinDatos
                    Me.mostrarMensaje(27)
            End Select
            lComponentesInicializados = False
        Catch ex As Exception
            Throw New Exception("Error al tratar de consultar ", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Barcode lookup that fills only the product label, its Tag copy, lCodigoProducto and lGranel.
    ''' On a miss it blanks the search box and returns False.
    ''' </summary>
    Private Function BuscaProducto(ByVal codigoBarras As String) As Boolean
        Try
            lGranel = False
            lClsProductos.fillData(codigoBarras)
            If lClsProductos.hayDatos Then
                With lClsProductos
                    lblProducto.Text = .prUnRegistro(Productos.campo.nombreProducto)
                    lblProducto.Tag = lblProducto.Text
                    lCodigoProducto = .prUnRegistro(Productos.campo.codigoProducto)
                    lGranel = IIf(lClsProductos.prUnRegistro(Productos.campo.unidadMedida) = "G", True, False)
                End With
                Return True
            Else
                lAbortaChange = True
                txtConsulta.Text = ""
                lAbortaChange = False
                ' Not False is simply True.
                lComponentesInicializados = Not False
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de buscar el producto", ex)
        End Try
    End Function

    ''' <summary>
    ''' Builds the report title from the branch name and a filter line from the product and the
    ''' picker dates, then asks fnReporte to show it. When no report is shown, a numbered message
    ''' appears.
    ''' </summary>
    Private Sub imprimir()
        Try
            Dim lTitulo, lFiltro As String
            lTitulo = lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"

            lFiltro = "Inventario de " & lblProducto.Text.Trim & ". Del " _
                    & Format(dtFechaInicial.Value, "dd/MMM/yyyy") _
                    & " al " & Format(dtFechaFinal.Value, "dd/MMM/yyyy")
            If Not fnReporte(ParentForm, lFiltro, lClsBase.FechaActual(Me.lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.fechaActualAnio), lTitulo) Then
                mostrarMensaje(7)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el reporte", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates the report and its viewer. It fills them only if ldtReporteIndividual has rows, sets
    ''' the heading, application and filter texts by their object names, attaches the data, hides
    ''' the group tree and export button, and shows it on screen. It returns True only in that case.
    ''' </summary>
    Public Function fnReporte(ByVal objFormMDI As Form, ByVal filtro As String, ByVal fecha As Date, ByVal datosGenerales As String) As Boolean
        Try
            Dim lRetorno As Boolean = False
            Dim rptDocumento As New invRptMovimientoIndividual
            Dim visor As New cnfFrmVisorReportes(lcnConexion, rptDocumento, objFormMDI, "Consulta Individual de Movimientos")

            If ldtReporteIndividual.Rows.Count > 0 Then
                With visor
                    .prReportTextCaption("txtEncabezado") = "Consulta Individual de Movimientos"
                    .prReportTextCaption("txtAplicacion") = datosGenerales
                    .prReportTextCaption("txtFiltroReporte") = filtro
                    ' The key given here must match the table name the report is bound to.
                    .Item("invRptMovIndividual") = ldtReporteIndividual
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = False
                    .sbGeneReporte_A_Pantalla()
                End With
                lRetorno = True
            End If

            Return lRetorno
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte", ex)
        End Try
    End Function

    ''' <summary>
    ''' Switches between the lot layout and the plain layout. In the lot layout the movements grid
    ''' shrinks to 195 so the lot grid fits below it. The same flag enables the lot-stock button,
    ''' which F4 checks.
    ''' </summary>
    Private Sub mostrarMovimientosLote(ByVal mostrar As Boolean)
        Try
            If mostrar Then
                Me.grdMovimientos.Height = 195
            Else
                Me.grdMovimientos.Height = 320
            End If
            Me.grdMovimientosLote.Visible = mostrar
            Me.btnConsultaExistenciasPorLote.Enabled = mostrar
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el detalle por lote", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Takes the code from the search text. Everything after the first "*" is kept, and if no "*"
    ''' is present InStr returns 0 and the whole text is kept. A leading "?" is then dropped.
    ''' Example: "3*?7501" gives InStr 2, then "?7501", then "7501". When the quick-search grid is
    ''' visible, its current codigoRelacionado replaces the typed code. It returns the product code,
    ''' or 0 if the code is unknown.
    ''' </summary>
    Private Function obtenerCodProducto() As Integer
        Try
            Dim x As New ModuloCatalogos.ProductosDS.ProductosCodigosDTDataTable
            Dim xCodRel As New ModuloCatalogos.ProductosDS.ProductosCodigosDTDataTable
            Dim cad As String = String.Empty
            Dim ini As Integer = InStr(txtConsulta.Text.Trim, "*")
            cad = txtConsulta.Text.Trim.Substring(ini)
            If (cad.StartsWith("?")) Then
                ' For a string that starts with "?", InStr returns 1, so Substring(1) removes just
                ' that character.
                ini = InStr(cad.Trim, "?")
                cad = cad.Substring(ini)
            End If
            If grdConsultaRapida.Visible Then : cad = grdConsultaRapida.Item(grdConsultaRapida.Row, "codigoRelacionado") : End If
            ' The same lookup runs into two tables. The first supplies the unit, defaulting to 1
            ' when nothing matches; the second supplies the product code that is returned.
            lClsProductos.FillDataProductosCodigos(cad, xCodRel)
            If xCodRel.Rows.Count > 0 Then
                iUnidad = xCodRel.Rows(0).Item("unidad")
            Else : iUnidad = 1
            End If
            lClsProductos.FillDataProductosCodigos(cad, x)
            If x.Rows.Count > 0 Then : Return x.Rows(0).Item("CodigoProducto") : Else : Return 0 : End If
        Catch ex As Exception : Throw New Exception("Error al tratar de obtener el código del producto.", ex) : End Try
    End Function
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            imprimir()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnConsultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultar.Click
        Try
            Consultar()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Form shortcuts. F4 opens lot stock only when its button is both visible and enabled, which
    ''' happens after a lot product is looked up. Esc closes the lot panel only while it is open.
    ''' </summary>
    Private Sub invFrmConsultaMovimientos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    btnNuevo_Click(sender, e)
                Case Keys.F3
                    btnConsultar_Click(sender, e)
                Case Keys.F4
                    If Me.btnConsultaExistenciasPorLote.Visible And Me.btnConsultaExistenciasPorLote.Enabled Then : Me.btnConsultaExistenciasPorLote_Click(Me.btnConsultaExistenciasPorLote, New EventArgs) : End If
                Case Keys.F5
                    btnImprimir_Click(sender, e)
                Case Keys.Escape
                    If Me.pnlExistenciasPorLote.Visible Then : Me.btnCancelar_Click(Me.btnCancelar, New EventArgs) : End If
            End Select
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub invFrmConsultaMovimientos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Nuevo()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Nuevo already reformats the grid through Limpiar, so this call binds and formats it a second
    ''' time.
    ''' </summary>
    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Try
            Nuevo()
            FormatoGridMovimientos()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Typing "?" opens quick search. It tells the base form which column to return and filter on,
    ''' which control started it and which product table to show, then puts focus back in the box
    ''' with the caret at the end. The "?" is not suppressed here; obtenerCodProducto removes a
    ''' leading "?" from the text.
    ''' </summary>
    Private Sub txtConsulta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtConsulta.KeyPress
        Try
            If e.KeyChar = "?" Then
                GridConsultaRapidaColumnaBusqueda = "codigoProducto"
                GridConsultaRapidaColumnaFiltro = "descripcionProducto"
                EntradaDatosConsultaRapida = sender.Name
                GridConsultaRapidaDT = ldtlistadoProductos
                FormatoGridConsultaRapidaProductos()
                grdConsultaRapida.Visible = True
                grdConsultaRapida.Focus()
                grdConsultaRapida.Row = 0
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter resolves the typed code. Blank text is ignored. An unknown code shows a message,
    ''' empties the box and sets AvanzarControlEnter to False so focus does not move on. A known
    ''' code is stored and shown through Consultar(Integer).
    ''' </summary>
    Private Sub txtConsulta_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtConsulta.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtConsulta.Text.Trim = "" Then Exit Sub
                iCProd = obtenerCodProducto()
                If iCProd = 0 Then
                    mostrarMensaje(40)
                    txtConsulta.Value = String.Empty
                    txtConsulta.Focus()
                    AvanzarControlEnter = False
                    Exit Sub
                Else     'Consultar y avanzar al siguiente control mediante un enter
                    Me.lCodigoProducto = iCProd
                    Me.Consultar(iCProd)
                    lComponentesInicializados = False
                End If
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every text change, whether typed or set by code. It blanks the product label, moves
    ''' both dates to today and empties the movement and lot-movement tables, so old results are not
    ''' shown next to a different code.
    ''' </summary>
    Friend Sub txtConsulta_TextChanged2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConsulta.TextChanged
        Try
            lblProducto.Text = ""
            dtFechaInicial.Value = Date.Today
            dtFechaFinal.Value = Date.Today
            lblExistenciaInicial.Text = "0"
            lblExistenciaFinal.Text = ""
            ' The lot-movement table is cleared here only once a range query has created
            ' lDtMovimientos.
            If Not lDtMovimientos Is Nothing Then
                lDtMovimientos.Clear()
                ldtMovimientosLote.Clear()
            End If
            Me.FormatoGridMovimientos()
            lComponentesInicializados = True
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Friend Sub txtConsulta_PreviewKeyDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtConsulta.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then

            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Takes the code the base form's quick search returned and resolves it like an Enter. The
    ''' quick-search grid's visibility is left unchanged here.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            lCodigoProducto = ConsultaRapidaValorRegresado
            Consultar(lCodigoProducto)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub grdConsultaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdConsultaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                lCodigoProducto = ConsultaRapidaValorRegresado
                Consultar(lCodigoProducto)
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the lot-stock panel only when it is not already open. It asks for every lot of the
    ''' current product at the branch, using an empty lot filter, and copies the rows into the bound
    ''' table. A product without lots gets a numbered message and the panel stays hidden.
    ''' </summary>
    Private Sub btnConsultaExistenciasPorLote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsultaExistenciasPorLote.Click
        Try
            If Not Me.pnlExistenciasPorLote.Visible Then
                Dim objClsInvLote As New InventariosLote(lcnConexion)
                'Limpia el datatable de existencias por lote.
                Me.ldtExistenciasLote.Rows.Clear()
                If objClsInvLote.fillData(Me.lCodigoProducto, "", lClsConfiguracionGeneral.prCodigoSucursal) Then
                    'Si encontro existencias por lote.
                    Me.pnlExistenciasPorLote.Visible = True
                    'Copia al datatable los registros de inventariosLote.
                    For i As Integer = 0 To objClsInvLote.prDTinventariosLotes.Rows.Count - 1
                        ' ImportRow copies each row into the bound table together with its values
                        ' and state. The AcceptChanges that follows marks them all unchanged.
                        Me.ldtExistenciasLote.ImportRow(objClsInvLote.prDTinventariosLotes(i))
                    Next
                    'Acepta los cambios ya que todos los registros son nuevos.
                    Me.ldtExistenciasLote.AcceptChanges()
                    'Trae el foco al grid y lo posiciona en la última fila.
                    Me.grdDetalle.Focus()
                    ' Selects the last lot row.
                    Me.grdDetalle.Row = Me.ldtExistenciasLote.Rows.Count - 1
                    ' Cleared so Esc does not close the form while the panel is open; the form's
                    ' KeyDown handler uses Esc to close the panel instead.
                    CerrarPantallaEsc = False
                Else
                    'No se encontraron existencias por lote.
                    Me.mostrarMensaje(254)
                End If
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the lot panel only; CerrarPantallaEsc is not changed here.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            pnlExistenciasPorLote.Visible = False
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the lot grid for the selected movement. It reads the hidden folio, finds that
    ''' folio's lot lines, and matches each one to its stored opening stock by folio, expiry and
    ''' lot. Type "E" fills the entry column and adds to the stock; "S" fills the exit column and
    ''' subtracts. Example: opening 20 with an "S" of 5 gives exit 5 and final stock 15. Lot lines
    ''' with no stock match are skipped.
    ''' </summary>
    Private Sub grdMovimientos_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdMovimientos.RowColChange
        Try
            Me.ldtMovimientosLote.Clear()
            Dim lRows() As InventariosDS.invKardexExistenciaLoteRow
            Dim lRow() As InventariosDS.invKardexLotesDTRow
            With grdMovimientos
                If ldtKardexLote.Rows.Count > 0 Then
                    ' The folio comes from the current grid row, so this runs only after the grid
                    ' is bound to a table that has a folio column.
                    Dim FolioMovimiento As String = .Item(.Row, ColumnasGridMovimientos.lColFolioMovimiento)
                    ' The folio is placed inside quotes in a DataTable filter expression.
                    lRow = ldtKardexLote.Select("folioMovimiento='" & FolioMovimiento & "'")
                    If lRow.Length > 0 Then
                        Dim lNumeroLote As String
                        Dim lFechaCaducidad As Date
                        Dim lExistenciaInicial As Double
                        For i As Integer = 0 To lRow.Length - 1
                            lNumeroLote = lRow(i).numeroLote
                            lFechaCaducidad = lRow(i).fechaCaducidad
                            ' The match needs folio, expiry date and lot number together; the date
                            ' is placed in the filter as text.
                            lRows = ldtKardexExistenciaLote.Select("folioMovimiento = '" & FolioMovimiento & "' And fechaCaducidad= '" & lFechaCaducidad & "' And numeroLote ='" & lNumeroLote & "'")
                            If lRows.Length > 0 Then
                                lExistenciaInicial = lRows(0).existenciaInicial
                                With lRow(i)
                                    ldtMovimientosLote.AddMovimientosLoteDTRow(.numeroLote, .fechaCaducidad, lExistenciaInicial, IIf(.tipoAfectacion = "E", .cantidad, 0), IIf(.tipoAfectacion = "S", .cantidad, 0), IIf(.tipoAfectacion = "E", lExistenciaInicial + .cantidad, lExistenciaInicial - .cantidad))
                                End With
                            End If
                        Next
                    End If
                End If

            End With
            ' Marks the rebuilt rows unchanged, so the grid treats them as loaded data rather than
            ' pending additions.
            Me.ldtMovimientosLote.AcceptChanges()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub
End Class
