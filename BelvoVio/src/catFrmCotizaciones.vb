' Lists sales quotations for the configured branch within a chosen date window, optionally
' narrowed to one client or one folio, and lets the user cancel a quotation or turn it into a
' sale. The constructor builds the catalog and sales helpers on one connection, preloads the full
' client list and formats both grids. The period radio buttons, the filter box and btnBuscar_Click
' then drive the reloads of CotizacionesDS, which feeds both the listing grid and the detail grid.
' A client picked from the '?' quick lookup is held in lcodigoCliente and lnombreCliente and
' counts only while the filter text still equals that name. Cancelling and selling both read the
' hidden status column of the selected listing row and act only on status "V".
Imports ModuloVentas
Public Class catFrmCotizaciones

    ''' <summary>
    ''' Column indexes of the detail grid, in the order of the bound detail table; only
    ''' codigoRelacionado, descripcionProducto, cantidad and precioConIVA are shown, the rest stay
    ''' bound but hidden.
    ''' </summary>
    Private Enum ColumnaGridDetalleCotizaciones
        folioCotizacion = 0
        codigoProducto = 1
        codigoRelacionado = 2
        descripcionProducto = 3
        cantidad = 4
        precioUnitario = 5
        porcentajeDescuento = 6
        importeDescuento = 7
        codigoTasaIVA = 8
        porcentajeTasaIVA = 9
        importeTasaIVA = 10
        precioConIVA = 11
    End Enum

    ''' <summary>
    ''' Listing grid column indexes; only the first member is numbered, so the rest run 1 to 7
    ''' (estatus is 6, marcar is 7). estatus is hidden but is the value btnSupr_Click and
    ''' btnVenta_Click test for "V".
    ''' </summary>
    Private Enum ColumnaGridListadoCotizacion
        folioCotizacion = 0
        fechaCotizacion
        fechavigencia
        importe
        codigoCliente
        nombreCliente
        estatus
        marcar
    End Enum

    Private Enum ColumnaGridCotzacionSeleccionada
        folioCotizacion = 0
    End Enum

    Private lCLProductos As ModuloCatalogos.Productos
    Private lCLClientes As ModuloCatalogos.Clientes
    Private lCLVentas As ModuloVentas.Ventas
    Private lCLDevoluciones As ModuloVentas.Devoluciones
    Private lCLFolios As ModuloCatalogos.Folios
    Private lCLInventarios As ModuloInventarios.Inventarios
    ''' <summary>
    ''' Quotation data access; FillData is called with two different argument lists here, a
    ''' date-range search that returns a dataset and a single-folio load that fills a given dataset,
    ''' and Modificar changes a quotation's status.
    ''' </summary>
    Private lCLCotizaciones As ModuloVentas.Cotizaciones

    ''' <summary>
    ''' Positions in the client list used by the quick lookup. Column 1 is read as the name in the
    ''' lookup handlers.
    ''' </summary>
    'Opción de dbo.upCClientes para FillDataListadoClientes: 2 es el listado completo
    Private Enum enuTipoBusquedaCliente
        TodosClientes = 2
    End Enum

    Private Enum ColumnaGridConsultaClientes
        codigoCliente = 0
        nombreCliente = 1
        limiteCredito = 2
    End Enum

    ''' <summary>
    ''' Full client list, filled once in the constructor and handed to the quick lookup grid each
    ''' time '?' is typed, so clients added later only show after the form is reopened.
    ''' </summary>
    Dim lDTlistadoClientes As ModuloCatalogos.ClientesDS.catClientesDTDataTable
    Dim lDSVentas As VentasDS = New VentasDS
    Dim lDTDevolucionDetAux As DevolucionesDS.DevolucionDTDataTable = New DevolucionesDS.DevolucionDTDataTable
    Dim lDSDevolucionesAux As DevolucionesDS = New DevolucionesDS
    Dim lDSCotizaciones As CotizacionesDS = New CotizacionesDS
    Private bEntro As Boolean = False

    Private foliador As Integer = 26
    Private lAutorizo As String
    Private bCantidadVenta As Double = 0
    Private bCantidadDevol As Double = 0
    Private iUnidad As Integer = 0
    Private iCProd As Integer = 0
    Private lSuprimeProducto As Boolean = False
    Private lAbortaChange As Boolean = False
    Private lCargaDevolucion As Boolean = False
    Private lTieneContraVales As Boolean = False
    Private lAfectaVales As Boolean = False
    Private lEstatusContraVale As String = ""
    Private lAlturaFormaNormal As Int16
    Private lAlturaFormaCompleta As Int16
    Private lTiempoAire As Boolean
    ''' <summary>
    ''' Code of the client picked in the quick lookup; 0 means no client filter. It is paired with
    ''' lnombreCliente, and btnBuscar_Click clears both when the filter text no longer equals that
    ''' name.
    ''' </summary>
    Private lcodigoCliente As Integer
    Private lnombreCliente As String
    Private lCostoPromedio As Double
    Private Bandera As Boolean = False
    Private filtrorow As CotizacionesDS.ListadoCotizacionesCabRow
    Private filtrorowarreglo() As CotizacionesDS.ListadoCotizacionesCabRow
    ''' <summary>
    ''' Creates the sales capture form by type name in btnVenta_Click, passing the connection and
    ''' configuration as constructor arguments.
    ''' </summary>
    Private lCreaInstancia As Instanciador
    Private lformaGeneral As System.Windows.Forms.Form

    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        ' The base form receives the connection first; lClsConfiguracionGeneral and lClsBase set
        ' below are inherited members that later calls such as prCodigoSucursal depend on.
        MyBase.New(cn)
        ' Llamada necesaria para el diseñador.

        InitializeComponent()
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        CaracteristicasTrueBDGrid(grdListadoCotizaciones)
        ' Grid behaviour is set after InitializeComponent because the grids exist only once the
        ' designer code has run.
        CaracteristicasTrueBDGrid(grdDetalleCotizacion)
        lClsConfiguracionGeneral = cnf
        lCreaInstancia = New Instanciador
        lClsBase = New ProyectoBase.ClaseBase(cn)
        lCLProductos = New ModuloCatalogos.Productos(cn)
        lCLClientes = New ModuloCatalogos.Clientes(cn)
        lCLVentas = New ModuloVentas.Ventas(cn)
        lCLDevoluciones = New ModuloVentas.Devoluciones(cn)
        lCLFolios = New ModuloCatalogos.Folios(cn)
        lDTlistadoClientes = New ModuloCatalogos.ClientesDS.catClientesDTDataTable
        lCLInventarios = New ModuloInventarios.Inventarios(cn)
        lCLCotizaciones = New ModuloVentas.Cotizaciones(cn)
        lCLClientes.FillDataListadoClientes(0, "", lDTlistadoClientes, enuTipoBusquedaCliente.TodosClientes)
        ' Both grids are formatted before any data is loaded; btnBuscar_Click formats them again
        ' after each rebind.
        FormatoGridDetalleCotizaciones()
        FormatoGridListadoCotizaciones()
        lblEncabezadoForma.Text = "Cotizaciones - Listado"
        ' Checking the week option raises rbSemana_CheckedChanged, so the week window is the
        ' default search period when the form opens.
        rbSemana.Checked = True


    End Sub
    ''' <summary>
    ''' Shapes the shared quick lookup grid for clients: bound to whatever GridConsultaRapidaDT
    ''' holds, read-only, with the code column kept but hidden at width 10 and the name filling 477
    ''' of the 500 pixels.
    ''' </summary>
    Private Sub FormatoGridConsultaRapidaClientes()
        Try
            With grdConsultaRapida
                .DataSource = GridConsultaRapidaDT
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .Width = 500
                .AllowColMove = False
                .AllowDrag = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
                .AllowVerticalSplit = False
                .Splits(0).DisplayColumns(ColumnaGridConsultaClientes.codigoCliente).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridConsultaClientes.nombreCliente).Visible = True
                .Columns(ColumnaGridConsultaClientes.nombreCliente).Caption = "Cliente"
                .Splits(0).DisplayColumns(ColumnaGridConsultaClientes.codigoCliente).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridConsultaClientes.nombreCliente).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridConsultaClientes.codigoCliente).Width = 10
                .Splits(0).DisplayColumns(ColumnaGridConsultaClientes.nombreCliente).Width = 477
                .Splits(0).DisplayColumns(ColumnaGridConsultaClientes.codigoCliente).AllowSizing = False
                .Splits(0).DisplayColumns(ColumnaGridConsultaClientes.nombreCliente).AllowSizing = False
            End With
        Catch ex As Exception
            ' The exception is rethrown with its full text so the calling handler's mostrarMensaje
            ' shows the original message and stack.
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the listing read-only but sortable; code, status and mark columns remain in the data
    ''' and can still be read by index even though they are hidden.
    ''' </summary>
    Private Sub FormatoGridListadoCotizaciones()
        Try
            With grdListadoCotizaciones

                .AllowDelete = False
                .AllowRowSelect = True

                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = True

                .Columns(ColumnaGridListadoCotizacion.folioCotizacion).Caption = "Folio"
                .Columns(ColumnaGridListadoCotizacion.fechaCotizacion).Caption = "Fecha"
                .Columns(ColumnaGridListadoCotizacion.fechavigencia).Caption = "Vigencia"
                .Columns(ColumnaGridListadoCotizacion.nombreCliente).Caption = "Cliente"
                .Columns(ColumnaGridListadoCotizacion.importe).Caption = "Importe"

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.folioCotizacion).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechaCotizacion).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechavigencia).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.codigoCliente).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.nombreCliente).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).Locked = True

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.codigoCliente).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.estatus).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.marcar).Visible = False

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.folioCotizacion).Width = 100
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechaCotizacion).Width = 120
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechavigencia).Width = 120
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.nombreCliente).Width = 150
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).Width = 120

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.folioCotizacion).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechaCotizacion).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechavigencia).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.nombreCliente).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                ' Amounts use thousands separators and two decimals, so 1234567.8 is shown as
                ' 1,234,567.80 and right aligned below.
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).DataColumn.NumberFormat = "#,###,##0.00"
                .Columns(ColumnaGridListadoCotizacion.importe).NumberFormat = "#,###,##0.00"

                ' Both dates show time to the minute, since the search windows below end at the
                ' current moment rather than at midnight.
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechaCotizacion).DataColumn.NumberFormat = "dd/MMM/yyyy HH:mm"
                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.fechavigencia).DataColumn.NumberFormat = "dd/MMM/yyyy HH:mm"

                .Splits(0).DisplayColumns(ColumnaGridListadoCotizacion.importe).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Read-only, unsortable detail layout; quantity and price are right aligned with their
    ''' headings to line up as numbers.
    ''' </summary>
    Private Sub FormatoGridDetalleCotizaciones()
        Try

            With grdDetalleCotizacion
                .AllowDelete = False
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.folioCotizacion).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoProducto).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoRelacionado).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.descripcionProducto).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).Visible = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioUnitario).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.porcentajeDescuento).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.importeDescuento).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoTasaIVA).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.porcentajeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.importeTasaIVA).Visible = False
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).Visible = True

                .Columns(ColumnaGridDetalleCotizaciones.folioCotizacion).Caption = "Folio"
                .Columns(ColumnaGridDetalleCotizaciones.codigoRelacionado).Caption = "Código"
                .Columns(ColumnaGridDetalleCotizaciones.descripcionProducto).Caption = "Descripción"
                .Columns(ColumnaGridDetalleCotizaciones.cantidad).Caption = "Cantidad"
                .Columns(ColumnaGridDetalleCotizaciones.precioConIVA).Caption = "Precio"

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.folioCotizacion).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoRelacionado).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.descripcionProducto).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).Locked = True
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).Locked = True

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.folioCotizacion).Width = 10
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoRelacionado).Width = 110
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.descripcionProducto).Width = 450
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).Width = 100
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).Width = 100

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.folioCotizacion).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.codigoRelacionado).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.descripcionProducto).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far


                ' Quantity shows at least one and up to three decimals, so 2 appears as 2.0 and
                ' 1234.5 as 1,234.5; the price always has two decimals.
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).DataColumn.NumberFormat = "###,##0.##0"
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).DataColumn.NumberFormat = "###,##0.00"

                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.cantidad).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(ColumnaGridDetalleCotizaciones.precioConIVA).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each period option forwards to RadioButtonJanusChecked; the three handlers differ only in
    ''' the button passed.
    ''' </summary>
    Private Sub rbSemana_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSemana.CheckedChanged
        Try
            RadioButtonJanusChecked(rbSemana)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try


    End Sub

    Private Sub rbMes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMes.CheckedChanged
        Try
            RadioButtonJanusChecked(rbMes)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub rb3Meses_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb3Meses.CheckedChanged
        Try
            RadioButtonJanusChecked(rb3Meses)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts act only while the listing panel is visible: Delete cancels, F12 sells,
    ''' F3 searches and F5 changes the period.
    ''' </summary>
    Private Sub catFrmCotizaciones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        If pnlListadoCotizaciones.Visible Then

            Select Case e.KeyCode
                Case Keys.Delete

                    btnSupr_Click(sender, e)

                Case Keys.F12

                    btnVenta_Click(sender, e)

                ' F5 cycles week to month to three months and back to week; setting Checked raises
                ' the matching CheckedChanged handler.
                Case Keys.F5

                    If rbSemana.Checked Then

                        rbMes.Checked = True

                    ElseIf rbMes.Checked Then

                        rb3Meses.Checked = True

                    ElseIf rb3Meses.Checked Then

                        rbSemana.Checked = True

                    End If

                Case Keys.F3

                    btnBuscar_Click(sender, e)

            End Select

        End If

    End Sub

    Private Sub catFrmCotizaciones_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Me.txtFiltro.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the date window from the period option, chooses a folio, client or open search from
    ''' the filter box, reloads CotizacionesDS and rebinds both grids.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            Dim con As Control
            For Each con In Me.Controls

            Next

            Dim Status1 As Boolean = False
            Dim Status2 As Boolean = False

            Dim vsWhere As String = String.Empty
            Dim lsFiltroEstatus As String = ""
            Dim lsFiltroFecha As String = ""

            ' Both dates start at 1900-01-01 and keep that value only if no period option is
            ' checked.
            Dim ldFechaI As New Date(1900, 1, 1)
            Dim ldFechaF As New Date(1900, 1, 1)

            Dim bSemana As Boolean = rbSemana.Checked
            Dim bMes As Boolean = rbMes.Checked
            Dim b3Meses As Boolean = rb3Meses.Checked

            ' Three months means the current month plus the two before it, from day 1 up to now:
            ' in May the start is March 1; in January it is November 1 and in February December 1
            ' of the previous year.
            If b3Meses Then
                ldFechaF = Now
                If Month(Now) < 3 Then
                    If Month(Now) = 1 Then
                        ldFechaI = New Date(Year(Now) - 1, 11, 1)
                    ElseIf Month(Now) = 2 Then
                        ldFechaI = New Date(Year(Now) - 1, 12, 1)
                    Else
                        ldFechaI = New Date(Year(Now) - 1, Month(Now) - 2, 1)
                    End If
                Else
                    ldFechaI = New Date(Year(Now), Month(Now) - 2, 1)
                End If
            ElseIf bMes Then
                ' Month runs from the first day of the current month to now; on May 17 the window
                ' is May 1 to now.
                ldFechaI = New Date(Year(Now), Month(Now), 1)
                ldFechaF = Now
            ElseIf bSemana Then
                ' Week is the last seven days counted back from this exact moment, including the
                ' time of day.
                ldFechaF = Now
                ldFechaI = ldFechaF.AddDays(-7)
            End If

            If txtFiltro.Text.Trim.Length > 0 Then

                ' Text starting with "Z" is treated as a folio and passed as the text argument
                ' with mode 2; the date window is still sent.
                If txtFiltro.Text.Substring(0, 1) = "Z" Then

                    CotizacionesDS = lCLCotizaciones.FillData(ldFechaI, ldFechaF, 0, lClsConfiguracionGeneral.prCodigoSucursal, txtFiltro.Text, 2)

                Else

                    ' The client filter holds only while the box shows exactly the name chosen in
                    ' the quick lookup; any edited text clears the box and the stored client, so
                    ' the search falls back to all clients.
                    If txtFiltro.Text = lnombreCliente Then

                        'Nada
                    Else
                        txtFiltro.Text = ""
                        lcodigoCliente = 0
                        lnombreCliente = ""
                    End If

                    ' With a stored client the search passes its code in mode 1; otherwise code 0
                    ' is sent with the same mode.
                    If lcodigoCliente > 0 Then

                        CotizacionesDS = lCLCotizaciones.FillData(ldFechaI, ldFechaF, lcodigoCliente, lClsConfiguracionGeneral.prCodigoSucursal, "", 1)

                    Else

                        CotizacionesDS = lCLCotizaciones.FillData(ldFechaI, ldFechaF, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", 1)

                    End If

                End If

            Else

                CotizacionesDS = lCLCotizaciones.FillData(ldFechaI, ldFechaF, 0, lClsConfiguracionGeneral.prCodigoSucursal, "", 1)

            End If

            ' An empty result clears both tables and both grids before the message, so no rows
            ' from an earlier search remain on screen.
            If CotizacionesDS.ListadoCotizacionesCab.Rows.Count = 0 Then

                CotizacionesDS.ListadoCotizacionesCab.Rows.Clear()
                CotizacionesDS.ListadoCotizacionesDet.Rows.Clear()
                Me.grdListadoCotizaciones.Splits(0).Rows.Clear()
                Me.grdListadoCotizaciones.Refresh()
                Me.grdDetalleCotizacion.Splits(0).Rows.Clear()
                Me.grdDetalleCotizacion.Refresh()
                mostrarMensaje(MENSAJE.NO_HAY_INFORMACION)

            Else

                ' The listing grid is bound to the dataset with the header table as member, and
                ' the view shares that table; the detail grid is bound to the same dataset.
                dvListado.Table = CotizacionesDS.ListadoCotizacionesCab

                grdListadoCotizaciones.DataSource = CotizacionesDS
                grdListadoCotizaciones.DataMember = dvListado.Table.TableName

                grdDetalleCotizacion.DataSource = CotizacionesDS

                ' Formatting is re-applied after rebinding so captions, widths and formats apply
                ' to the newly bound columns.
                FormatoGridListadoCotizaciones()
                FormatoGridDetalleCotizaciones()

                ' If the search came from the filter box, or the box is empty, focus moves to the
                ' first listing row; otherwise the box keeps focus with its text selected for the
                ' next entry.
                If txtFiltro.Focused = True Or txtFiltro.Text.Trim.Length = 0 Then

                    grdListadoCotizaciones.Focus()
                    grdListadoCotizaciones.Row = 0

                Else

                    txtFiltro.Focus()
                    txtFiltro.SelectAll()

                End If

            End If

        Catch ex As Exception

            mostrarMensaje(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Restores the cancel button's text colour to the normal system colour.
    ''' </summary>
    Private Sub InicializaObjetos()

        Try

            btnSupr.ForeColor = SystemColors.ControlText

        Catch ex As Exception
            Throw New Exception("Error al inicializar objetos.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Key handling of the filter box is delegated to the shared txtConsulta handlers, with
    ''' quotation-specific behaviour added in the handlers below.
    ''' </summary>
    Private Sub txtFiltro_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFiltro.KeyDown
        Try
            txtConsulta_KeyDown(sender, e)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Typing '?' opens the client quick lookup; the box is emptied first unless it already starts
    ''' with '?'.
    ''' </summary>
    Private Sub txtFiltro_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFiltro.KeyPress
        Try
            txtConsulta_KeyPress(sender, e)
            If e.KeyChar = "?" Then
                If txtFiltro.Text.Trim.Length > 0 Then
                    If txtFiltro.Text.Substring(0, 1) <> "?" Then
                        txtFiltro.Value = ""
                    End If
                End If
                ' The lookup searches by codigoCliente and filters on nombreCliente; the box name
                ' is recorded so the selection handlers know which box asked for the lookup.
                GridConsultaRapidaColumnaBusqueda = "codigoCliente"
                GridConsultaRapidaColumnaFiltro = "nombreCliente"
                EntradaDatosConsultaRapida = sender.Name
                GridConsultaRapidaDT = lDTlistadoClientes
                FormatoGridConsultaRapidaClientes()
                grdConsultaRapida.Visible = True
                grdConsultaRapida.Focus()
                grdConsultaRapida.Row = 0
                ' Focus goes to the grid to select row 0 and then back to the box, with the caret
                ' placed after the trimmed text so typing continues the filter.
                sender.Focus()
                sender.SelectionStart = sender.Text.Trim.Length
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' On Enter, a folio typed in the box loads the quotation and then reruns the normal search.
    ''' </summary>
    Private Sub txtFiltro_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtFiltro.PreviewKeyDown
        Try
            Dim lscodigo As String = ""
            txtConsulta_PreviewKeyDown(sender, e)
            Dim lImprimir As Boolean = False

            If e.KeyCode = Keys.Enter Then
                ' A trimmed text of exactly 9 characters with no '?' or '*' is taken as a bare
                ' folio and prefixed with Chr(90), which is "Z", so 123456789 becomes Z123456789
                ' and the folio branch below applies.
                If txtFiltro.Text.Trim.Length = 9 Then

                    Dim i As Integer = 0
                    For i = 0 To txtFiltro.Text.Trim.Length - 1
                        If txtFiltro.Text.Substring(i, 1) = "?" Or txtFiltro.Text.Substring(i, 1) = "*" Then
                            lImprimir = True
                            Exit For
                        End If
                    Next
                    If Not lImprimir Then
                        txtFiltro.Text = Chr(90) & txtFiltro.Text
                    End If

                End If

                If txtFiltro.Text.Trim.Length > 0 Then

                    If txtFiltro.Text.Substring(0, 1) = "Z" Then

                        ' The folio is looked up with today's date as both limits, in mode 2, only
                        ' to test whether it exists.
                        CotizacionesDS = lCLCotizaciones.FillData(Date.Now, Date.Now, 0, lClsConfiguracionGeneral.prCodigoSucursal, txtFiltro.Text, 2)

                        If CotizacionesDS.ListadoCotizacionesCab.Rows.Count = 0 Then

                            CotizacionesDS.ListadoCotizacionesCab.Rows.Clear()
                            CotizacionesDS.ListadoCotizacionesDet.Rows.Clear()
                            Me.grdListadoCotizaciones.Splits(0).Rows.Clear()
                            Me.grdListadoCotizaciones.Refresh()
                            Me.grdDetalleCotizacion.Splits(0).Rows.Clear()
                            Me.grdDetalleCotizacion.Refresh()
                            mostrarMensaje(MENSAJE.NO_HAY_INFORMACION)

                        Else
                            If CotizacionesDS.ListadoCotizacionesCab.Rows.Count > 0 Then

                                lscodigo = CotizacionesDS.ListadoCotizacionesCab(0).folioCotizacion

                                ' When the folio exists, the full search runs again with the
                                ' period window selected by the radio buttons, which is what fills
                                ' and binds the grids.
                                btnBuscar_Click(sender, e)

                            Else

                                Exit Sub

                            End If

                        End If

                    End If

                End If

            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Text changes go to the shared handler, which keeps the quick lookup in step with the typed
    ''' text.
    ''' </summary>
    Private Sub txtFiltro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFiltro.TextChanged
        Try
            txtConsulta_TextChanged(sender, e)
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a lookup row selects that client for the filter box: the code comes from
    ''' ConsultaRapidaValorRegresado and the name from column 1 of the current row.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            If EntradaDatosConsultaRapida = txtFiltro.Name Then
                lcodigoCliente = ConsultaRapidaValorRegresado
                ' The same name is stored and written into the box, so the equality test in
                ' btnBuscar_Click holds until the user edits the text.
                lnombreCliente = grdConsultaRapida(grdConsultaRapida.Row, ColumnaGridConsultaClientes.nombreCliente)
                txtFiltro.Text = grdConsultaRapida(grdConsultaRapida.Row, ColumnaGridConsultaClientes.nombreCliente)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the lookup grid selects the client in the same way as a double click.
    ''' </summary>
    Private Sub grdConsultaRapida_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdConsultaRapida.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If EntradaDatosConsultaRapida = txtFiltro.Name Then
                    lcodigoCliente = ConsultaRapidaValorRegresado
                    lnombreCliente = grdConsultaRapida(grdConsultaRapida.Row, ColumnaGridConsultaClientes.nombreCliente)
                    txtFiltro.Text = grdConsultaRapida(grdConsultaRapida.Row, ColumnaGridConsultaClientes.nombreCliente)
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub chkCobradas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCobradas.CheckedChanged
        Try
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cancels the selected quotation after confirmation and then reruns the search so the listing
    ''' shows the new status.
    ''' </summary>
    Private Sub btnSupr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupr.Click
        Try

            If CotizacionesDS.Tables(0).Rows.Count > 0 Then

                With grdListadoCotizaciones

                    ' Only quotations whose status is "V" can be cancelled; any other status gets
                    ' a not-available message.
                    If .Item(.Row, ColumnaGridListadoCotizacion.estatus).ToString = "V" Then

                        Dim lResultado As Windows.Forms.DialogResult = mostrarMensaje(MENSAJE.SUPRIMIR_COTIZACION)

                        If lResultado = Windows.Forms.DialogResult.OK Then
                            ' The status is changed to "C" for the selected folio in the current
                            ' branch; the empty strings and the 1900-01-01 date are the values
                            ' this call passes for the other fields.
                            lCLCotizaciones.Modificar(True, .Item(.Row, ColumnaGridListadoCotizacion.folioCotizacion).ToString, lClsConfiguracionGeneral.prCodigoSucursal, "C", "", "", "1900-01-01", 1)
                            mostrarMensaje(MENSAJE.COTIZACIONES_SUPRIMIDA)
                            btnBuscar_Click(sender, e)
                        End If

                    Else

                        mostrarMensaje(MENSAJE.COTIZACIONES_NO_DISPONIBLE_BAJA)

                    End If

                End With

            Else
                mostrarMensaje(MENSAJE.NO_HAY_INFORMACION)
            End If


        Catch ex As Exception

            mostrarMensaje(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Turns the selected quotation into a sale by opening the sales capture form on its folio; the
    ''' F12 key and a double click on the listing also lead here.
    ''' </summary>
    Private Sub btnVenta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVenta.Click
        Try

            Dim ventas As cajFrmCapturaVentas = Nothing
            With grdListadoCotizaciones

                If CotizacionesDS.Tables(0).Rows.Count > 0 Then

                    ' The status is read from the cell text of the current row, and only "V"
                    ' quotations can be sold.
                    If .Columns(ColumnaGridListadoCotizacion.estatus).CellText(.Row).ToString = "V" Then

                        ' The selected folio is loaded into CotizacionesDS before the sales form
                        ' is created.
                        lCLCotizaciones.FillData(.Columns(ColumnaGridListadoCotizacion.folioCotizacion).CellText(.Row), lClsConfiguracionGeneral.prCodigoSucursal, False, CotizacionesDS)

                        ' The sales form is created with the same connection and configuration as
                        ' this form and under the same MDI parent; venderCotizacion then receives
                        ' the folio and branch.
                        lCreaInstancia.Instanciar(ventas, "cajFrmCapturaVentas", New Object() {lcnConexion, lClsConfiguracionGeneral}, MdiParent)
                        ventas.venderCotizacion(.Columns(ColumnaGridListadoCotizacion.folioCotizacion).CellText(.Row), lClsConfiguracionGeneral.prCodigoSucursal)
                        ' After handing the quotation over, the form is reset so the sold
                        ' quotation no longer appears in the list.
                        Limpiar()

                    Else

                        mostrarMensaje(MENSAJE.COMPRA_NO_DISPONIBLE)

                    End If

                Else

                    mostrarMensaje(MENSAJE.NO_HAY_INFORMACION)

                End If

            End With


        Catch ex As Exception

            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Resets data and filters to their starting state: empty datasets, no client, empty box, "sin
    ''' cobrar" checked and the week period.
    ''' </summary>
    Private Sub Limpiar()
        Try
            CotizacionesDS.Clear()
            chkSinCobrar.Checked = True
            chkCobradas.Checked = False
            lDSCotizaciones.Clear()
            lcodigoCliente = 0
            lnombreCliente = ""
            txtFiltro.Value = ""
            ' Checking the week option raises its CheckedChanged handler when it was not already
            ' checked.
            rbSemana.Checked = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar el formulario", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking a listing row does the same as the sale button.
    ''' </summary>
    Private Sub grdListadoCotizaciones_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdListadoCotizaciones.DoubleClick
        Try

            btnVenta_Click(sender, e)

        Catch ex As Exception

            mostrarMensaje(ex)

        End Try

    End Sub

End Class
