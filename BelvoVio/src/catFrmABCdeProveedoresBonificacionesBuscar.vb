' Lets the user search, for a fixed supplier and the configured branch, the bonificación headers
' in a date range, view the detail lines of the focused header, tick headers, and return the
' ticked ones to the caller. The constructor keeps the caller's table and creates two working
' tables bound to the grids by configuraGrid. Buscar refills the header table, a row change in the
' upper grid loads that folio's detail, and ticking or the select buttons recompute the running
' total. Aceptar copies the ticked rows into the caller's table and closes the form. Shown presets
' the dates to the previous calendar month.
Imports Torvavan.ConexionSQL
Imports ProyectoBase
Imports ModuloCatalogos.ProveedoresDS

Public Class catFrmABCdeProveedoresBonificacionesBuscar
    Inherits cnfFrmBase

    ''' <summary>
    ''' Ordinal positions of the header table's columns, used directly as indexes into the grid's
    ''' Columns and DisplayColumns, so they must follow the table's column order; selecionada is the
    ''' tick column.
    ''' </summary>
    Private Enum colListado
        folio = 0
        codigoSucursal = 1
        codigoProveedor = 2
        fecha = 3
        subTotal = 4
        importeIVA = 5
        total = 6
        tipo = 7
        selecionada = 8
    End Enum
    ''' <summary>
    ''' Ordinal positions of the detail table's columns, indexed the same way as colListado and
    ''' likewise tied to the table's column order.
    ''' </summary>
    Private Enum colDetalle
        folio = 0
        codigoSucursal = 1
        codigoProveedor = 2
        codigoProducto = 3
        codigoRelacionado = 4
        descripcionProducto = 5
        cantidad = 6
        importe = 7
    End Enum

    Private lclsProveedores As ModuloCatalogos.Proveedores

    ''' <summary>
    ''' Working header table bound to grdListadoBonificaciones; cleared and refilled by every
    ''' search.
    ''' </summary>
    Private ldtBonificacionesListadoCab As ModuloCatalogos.ProveedoresDS.ListadoBonificacionesCabDTDataTable
    ''' <summary>
    ''' Table supplied by the caller; this form only appends ticked rows to it in btnAceptar_Click
    ''' and never clears it.
    ''' </summary>
    Private ldtBonificacionesListadoCabRegreso As ModuloCatalogos.ProveedoresDS.ListadoBonificacionesCabDTDataTable
    ''' <summary>
    ''' Detail lines for the header row that currently has focus, bound to grdDetalleBonificaciones.
    ''' </summary>
    Private ldtBonificacionesListadoDet As ModuloCatalogos.ProveedoresDS.ListadoBonificacionesDetDTDataTable
    ''' <summary>
    ''' Supplier passed to both the header and the detail queries for the whole life of the form.
    ''' </summary>
    Private lCodigoProveedor As Integer

    ''' <summary>
    ''' The grids are bound here, before the form is shown, so the first search already has
    ''' configured columns; any failure is rethrown with context and the original exception kept as
    ''' inner.
    ''' </summary>
    Public Sub New(ByVal cn As Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral, ByVal codigoProveedor As Integer, ByVal dtBonificaciones As ModuloCatalogos.ProveedoresDS.ListadoBonificacionesCabDTDataTable)
        MyBase.New(cn)
        Try
            InitializeComponent()
            Me.CerrarPantallaEsc = True
            Me.lClsConfiguracionGeneral = cnf
            lclsProveedores = New ModuloCatalogos.Proveedores(cn)
            ldtBonificacionesListadoCabRegreso = dtBonificaciones
            ldtBonificacionesListadoCab = New ModuloCatalogos.ProveedoresDS.ListadoBonificacionesCabDTDataTable
            ldtBonificacionesListadoDet = New ModuloCatalogos.ProveedoresDS.ListadoBonificacionesDetDTDataTable
            lCodigoProveedor = codigoProveedor

            ' Only a starting position; the Shown handler replaces it.
            Me.Top = 50

            configuraGrid()
        Catch ex As Exception
            Throw New Exception("Error al tratar de instanciar la forma de busqueda de bonificaciones de proveedor", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds each grid to its working table and sets captions, widths and formats by the enum
    ''' indexes; columns left without a caption are hidden or keep their default header.
    ''' </summary>
    Private Sub configuraGrid()
        Try
            With Me.grdListadoBonificaciones
                .DataSource = Me.ldtBonificacionesListadoCab
                .DataMember = Me.ldtBonificacionesListadoCab.TableName
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = True
                .AllowSort = True
                Dim i As Integer
                ' Every column is first locked and made non-resizable, so even though AllowUpdate
                ' is True, only columns unlocked afterwards can be edited.
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).Locked = True
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next

                .Splits(0).DisplayColumns(colListado.codigoSucursal).Visible = False
                .Splits(0).DisplayColumns(colListado.codigoProveedor).Visible = False

                ' Unlocking the tick column makes it the only editable cell in the header grid,
                ' which is why AfterColUpdate can safely assume a tick change.
                .Splits(0).DisplayColumns(colListado.selecionada).Locked = False
                .Columns(colListado.folio).Caption = "Folio"
                .Columns(colListado.fecha).Caption = "Fecha"
                .Columns(colListado.subTotal).Caption = "SubTotal"
                .Columns(colListado.importeIVA).Caption = "IVA"
                .Columns(colListado.total).Caption = "Total"
                .Columns(colListado.tipo).Caption = "Tipo"

                .Columns(colListado.selecionada).Caption = "Selec"

                .Splits(0).DisplayColumns(colListado.folio).Width = 130
                .Splits(0).DisplayColumns(colListado.fecha).Width = 120
                .Splits(0).DisplayColumns(colListado.subTotal).Width = 100
                .Splits(0).DisplayColumns(colListado.importeIVA).Width = 100
                .Splits(0).DisplayColumns(colListado.total).Width = 130
                .Splits(0).DisplayColumns(colListado.tipo).Width = 120
                .Splits(0).DisplayColumns(colListado.selecionada).Width = 100

                ' A value such as 1234567.5 displays as 1,234,567.50.
                .Splits(0).DisplayColumns(colListado.subTotal).DataColumn.NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(colListado.importeIVA).DataColumn.NumberFormat = "##,###,##0.00"
                .Splits(0).DisplayColumns(colListado.total).DataColumn.NumberFormat = "##,###,##0.00"
            End With

            With Me.grdDetalleBonificaciones
                .DataSource = Me.ldtBonificacionesListadoDet
                .DataMember = Me.ldtBonificacionesListadoDet.TableName
                .AllowRowSelect = True
                .AllowColSelect = False
                ' The detail grid is read-only as a whole, in addition to having every column
                ' locked.
                .AllowUpdate = False
                .AllowSort = True
                Dim i As Integer
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).Locked = True
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next

                .Splits(0).DisplayColumns(colDetalle.codigoProducto).Visible = False
                .Splits(0).DisplayColumns(colDetalle.codigoSucursal).Visible = False
                .Splits(0).DisplayColumns(colDetalle.codigoProveedor).Visible = False

                .Columns(colDetalle.folio).Caption = "Folio"
                .Columns(colDetalle.codigoRelacionado).Caption = "Código"
                .Columns(colDetalle.descripcionProducto).Caption = "Descripción"
                .Columns(colDetalle.cantidad).Caption = "Cantidad"
                .Columns(colDetalle.importe).Caption = "Importe"

                .Splits(0).DisplayColumns(colDetalle.folio).Width = 120
                .Splits(0).DisplayColumns(colDetalle.codigoRelacionado).Width = 100
                .Splits(0).DisplayColumns(colDetalle.descripcionProducto).Width = 400
                .Splits(0).DisplayColumns(colDetalle.cantidad).Width = 100
                .Splits(0).DisplayColumns(colDetalle.importe).Width = 100

                .Splits(0).DisplayColumns(colDetalle.importe).DataColumn.NumberFormat = "##,###,##0.00"
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Validates the range, empties both tables, then asks the supplier class to fill the header
    ''' table; a False result shows message 167 and leaves the grid empty.
    ''' </summary>
    Private Sub Buscar()
        Try
            ' Only the date parts are compared, so the time of day in the pickers cannot trigger
            ' FECHA_INICIAL_INCORRECTA.
            If Me.dtpFechaIni.Value.Date > Me.dtpFechaFin.Value.Date Then
                mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA)
                Exit Sub
            End If

            ' The detail is cleared as well because it belonged to a header row that no longer
            ' exists after the refill.
            ldtBonificacionesListadoCab.Rows.Clear()
            ldtBonificacionesListadoDet.Rows.Clear()
            ' The picker values are passed with their time of day, unlike the date-only check
            ' above.
            If Not lclsProveedores.fillDataListadoBonificacionesCab(Me.lClsConfiguracionGeneral.prCodigoSucursal, Me.lCodigoProveedor, Me.dtpFechaIni.Value, Me.dtpFechaFin.Value, Me.ldtBonificacionesListadoCab) Then
                mostrarMensaje(167)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de buscar", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sums the total column of every ticked header row; with two ticked rows of 100.50 and 49.50
    ''' the label shows 150.00, and with none ticked it shows 0.00.
    ''' </summary>
    Private Sub calcularTotales()
        Try
            Dim totalSeleccionado As Double = 0

            For i As Integer = 0 To ldtBonificacionesListadoCab.Rows.Count - 1
                With Me.ldtBonificacionesListadoCab.Item(i)
                    If .seleccionada Then
                        totalSeleccionado = totalSeleccionado + .total
                    End If
                End With
            Next

            ' Format "##,##0.00" inserts thousands separators, so 1234.5 becomes 1,234.50.
            Me.lblSelSubTotal.Text = Format(totalSeleccionado, "##,##0.00")
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular los totales", ex)
        End Try
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Try
            Buscar()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Raised after an edited cell is committed; since only the tick column is unlocked, this
    ''' recomputes the total after each tick change.
    ''' </summary>
    Private Sub grdListadoBonificaciones_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdListadoBonificaciones.AfterColUpdate
        Try
            calcularTotales()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Detail is reloaded only when the row changes, not when focus moves between columns of the
    ''' same row, avoiding repeated queries.
    ''' </summary>
    Private Sub grdListadoBonificaciones_RowColChange(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.RowColChangeEventArgs) Handles grdListadoBonificaciones.RowColChange
        Try
            If e.LastRow <> grdListadoBonificaciones.Row Then
                With Me.grdListadoBonificaciones
                    ' Blank rows drawn by EmptyRows have no folio and are skipped, so the previous
                    ' detail stays on screen.
                    If Not .Item(.Row, colListado.folio) Is Nothing Then
                        If .Item(.Row, colListado.folio).ToString <> "" Then
                            ldtBonificacionesListadoDet.Rows.Clear()
                            ' The folio read from the grid cell is converted to text and used with
                            ' the form's branch and supplier to fetch that header's lines.
                            lclsProveedores.fillDataListadoBonificacionesDet(Me.lClsConfiguracionGeneral.prCodigoSucursal, Me.lCodigoProveedor, CStr(.Item(.Row, colListado.folio)), Me.ldtBonificacionesListadoDet)
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the tick directly on the data rows and then recomputes the total explicitly instead of
    ''' relying on a grid edit event.
    ''' </summary>
    Private Sub btnSelecTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelecTodos.Click
        Try
            For i As Integer = 0 To Me.ldtBonificacionesListadoCab.Rows.Count - 1
                With Me.ldtBonificacionesListadoCab.Item(i)
                    .seleccionada = True
                End With
            Next
            calcularTotales()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every tick in the data rows and recomputes, so the label returns to 0.00.
    ''' </summary>
    Private Sub btnSelecNinguno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelecNinguno.Click
        Try
            For i As Integer = 0 To Me.ldtBonificacionesListadoCab.Rows.Count - 1
                With Me.ldtBonificacionesListadoCab.Item(i)
                    .seleccionada = False
                End With
            Next
            calcularTotales()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' ImportRow copies each ticked row's values and row state into the caller's table;
    ''' AcceptChanges then marks every row of that table unchanged, including any rows the caller
    ''' already had pending. With nothing ticked the caller's table gains no rows, but the form
    ''' still closes.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            For i As Integer = 0 To Me.ldtBonificacionesListadoCab.Rows.Count - 1
                If Me.ldtBonificacionesListadoCab.Item(i).seleccionada Then
                    Me.ldtBonificacionesListadoCabRegreso.ImportRow(Me.ldtBonificacionesListadoCab.Item(i))
                End If
            Next
            Me.ldtBonificacionesListadoCabRegreso.AcceptChanges()
            Me.Close()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts mirror the buttons: F3 search, F5 tick all, F6 tick none, F12 accept;
    ''' each runs only while its button is enabled.
    ''' </summary>
    Private Sub catFrmABCdeProveedoresBonificacionesBuscar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode

                Case Keys.F3
                    If btnBuscar.Enabled = True Then
                        btnBuscar_Click(btnBuscar, e)
                    End If
                Case Keys.F5
                    If btnSelecTodos.Enabled Then
                        btnSelecTodos_Click(btnSelecTodos, e)
                    End If
                Case Keys.F6
                    If Me.btnSelecNinguno.Enabled Then
                        btnSelecNinguno_Click(btnSelecNinguno, e)
                    End If
                Case Keys.F12
                    If Me.btnAceptar.Enabled Then
                        btnAceptar_Click(btnAceptar, e)
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Places the form just below the owner's rbtMenu control and presets the date range; if there
    ''' is no owner or no such control, the error is shown and the dates keep their designer values.
    ''' </summary>
    Private Sub catFrmABCdeProveedoresBonificacionesBuscar_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Try
            Me.Top = Me.Owner.Controls("rbtMenu").Height - 6
            Me.Left = 2

            Dim fechaActual As Date = Me.lclsProveedores.FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
            ' Year and month both come from the same shifted date, so in January the start becomes
            ' 1 December of the previous year rather than December of the current year.
            Me.dtpFechaIni.Value = New Date(fechaActual.AddMonths(-1).Year, fechaActual.AddMonths(-1).Month, 1)
            ' The day before the first of the current month is the last day of the previous month;
            ' on the 15th of March the range is 1 February to the last day of February.
            Me.dtpFechaFin.Value = New Date(fechaActual.Year, fechaActual.Month, 1).AddDays(-1)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
End Class
