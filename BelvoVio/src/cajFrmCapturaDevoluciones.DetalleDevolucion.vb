' Supports capturing the items returned from a sale. It lays out the sale-detail, selected-sale,
' quick-search and payment-method grids, and resets the form between returns. A typed or scanned
' entry goes through obtenerCodigoRelacionado, which extracts the related code, and then into
' BuscaProducto. BuscaProducto parses an optional "N*" quantity, checks it against the sold and
' already-returned quantities, and adds or updates a DevolucionDT row through agregaCantidad;
' Calculos totals DevolucionDT for the labels. In delete mode, driven by the lSuprimeProducto
' flag, BuscaProducto instead removes the item and backs its amounts out of the header. The
' methods share the form's datasets and the lCostoPromedio field, which BuscaProducto sets before
' agregaCantidad reads it.
Imports Torvavan.TI.CalleRo
Imports System.Data.SqlClient
Imports Torvavan.ConexionSQL
Imports ModuloVentas
Imports ModuloCatalogos
Imports ModuloInventarios
Imports Infragistics.Win.UltraWinGrid
Imports ModuloVentas.VentasDS
Imports ModuloVentas.DevolucionesDS
Imports BelvoVio.ModuloVentas.VentasBD

Partial Public Class cajFrmCapturaDevoluciones
    Inherits cnfFrmBase

#Region " Metodos Generales " '**************************************************************************************************************************

    ''' <summary>
    ''' Lays out the sale-detail grid as read-only with row selection. Only columns 2, 3, 4 and 12
    ''' are shown, each locked and given a fixed width. Columns are addressed by position, so the
    ''' bound table needs at least 13 columns in the expected order, or these captions land on other
    ''' data.
    ''' </summary>
    Private Sub FormatoGridDetalleVentas()
        Try
            With Me.grdDetalleVenta
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .Width = 840
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(2).Visible = True
                .Splits(0).DisplayColumns(3).Visible = True
                .Splits(0).DisplayColumns(4).Visible = True
                .Splits(0).DisplayColumns(6).Visible = False
                .Splits(0).DisplayColumns(7).Visible = False
                .Splits(0).DisplayColumns(8).Visible = False
                .Splits(0).DisplayColumns(9).Visible = False
                .Splits(0).DisplayColumns(10).Visible = False
                .Splits(0).DisplayColumns(11).Visible = False
                .Splits(0).DisplayColumns(5).Visible = False
                .Splits(0).DisplayColumns(12).Visible = True

                ' Column 0 gets a caption although it is hidden above, so the caption only shows
                ' if that column is made visible again.
                .Columns(0).Caption = "Folio Venta"
                .Columns(2).Caption = "Código"
                .Columns(3).Caption = "Descripción"
                .Columns(4).Caption = "Cantidad"
                .Columns(12).Caption = "Precio"

                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(2).Locked = True
                .Splits(0).DisplayColumns(3).Locked = True
                .Splits(0).DisplayColumns(4).Locked = True
                .Splits(0).DisplayColumns(12).Locked = True

                .Splits(0).DisplayColumns(0).Width = 15
                .Splits(0).DisplayColumns(2).Width = 110
                .Splits(0).DisplayColumns(3).Width = 520
                .Splits(0).DisplayColumns(4).Width = 90
                .Splits(0).DisplayColumns(12).Width = 90

                .Splits(0).DisplayColumns(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(2).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(3).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(4).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(12).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

                ' Quantity and price use different number formats, so quantities keep extra
                ' decimal places while prices always show two.
                .Splits(0).DisplayColumns(4).DataColumn.NumberFormat = "###,##0.##0"
                .Splits(0).DisplayColumns(12).DataColumn.NumberFormat = "###,##0.00"
            End With
        Catch ex As Exception
            ' Rewrapping with ex.ToString as the message keeps the original text and stack, but
            ' not the original exception as InnerException.
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the quick-search grid to GridConsultaRapidaDT before formatting, since the column
    ''' collection comes from the bound table. Only column 1, captioned Cliente, is shown. Moving,
    ''' dragging, splitting and resizing are all turned off so the layout stays fixed.
    ''' </summary>
    Private Sub FormatoGridConsultaRapidaClientes()
        Try
            With Me.grdConsultaRapida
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

                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = True

                .Columns(1).Caption = "Cliente"

                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True

                .Splits(0).DisplayColumns(0).Width = 10
                .Splits(0).DisplayColumns(1).Width = 477

                .Splits(0).DisplayColumns(0).AllowSizing = False
                .Splits(0).DisplayColumns(1).AllowSizing = False

            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the grid of the selected sale's lines as display-only, with selection, focus,
    ''' arrows, editing, adding and deleting disabled at both grid and split level. It shows columns
    ''' 4, 5, 6, 7 and 9, with column 7 captioned Devolver next to the sold quantity in column 6.
    ''' The bound table therefore needs at least 16 columns in that order.
    ''' </summary>
    Private Sub FormatoGridDetalleVentaSeleccionada()
        Try
            With grdDetalleVentaSeleccionada
                .AllowRowSelect = False
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False
                .Width = 849
                .AllowColMove = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = C1.Win.C1TrueDBGrid.RowSizingEnum.None
                .AllowVerticalSplit = False
                .AllowArrows = False
                .AllowAddNew = False
                .AllowDelete = False
                .Splits(0).AllowRowSelect = False
                .Splits(0).AllowColSelect = False
                .Splits(0).AllowFocus = False

                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(3).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(4).Visible = True
                .Splits(0).DisplayColumns(5).Visible = True
                .Splits(0).DisplayColumns(6).Visible = True
                .Splits(0).DisplayColumns(7).Visible = True
                .Splits(0).DisplayColumns(9).Visible = True
                .Splits(0).DisplayColumns(10).Visible = False
                .Splits(0).DisplayColumns(11).Visible = False
                .Splits(0).DisplayColumns(12).Visible = False
                .Splits(0).DisplayColumns(13).Visible = False
                .Splits(0).DisplayColumns(14).Visible = False
                .Splits(0).DisplayColumns(8).Visible = False
                .Splits(0).DisplayColumns(15).Visible = False

                .Columns(7).Caption = "Devolver"
                .Columns(4).Caption = "Código"
                .Columns(5).Caption = "Descripción"
                .Columns(6).Caption = "Cantidad"
                .Columns(9).Caption = "Precio"

                .Splits(0).DisplayColumns(7).Locked = True
                .Splits(0).DisplayColumns(4).Locked = True
                .Splits(0).DisplayColumns(5).Locked = True
                .Splits(0).DisplayColumns(6).Locked = True
                .Splits(0).DisplayColumns(9).Locked = True

                .Splits(0).DisplayColumns(7).Width = 75
                .Splits(0).DisplayColumns(4).Width = 105
                .Splits(0).DisplayColumns(5).Width = 430
                .Splits(0).DisplayColumns(6).Width = 75
                .Splits(0).DisplayColumns(9).Width = 75

                .Splits(0).DisplayColumns(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(4).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(5).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(6).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(9).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

                ' Both quantity columns share one format so sold and returned amounts line up,
                ' while price keeps two decimals.
                .Splits(0).DisplayColumns(7).DataColumn.NumberFormat = "###,##0.##0"
                .Splits(0).DisplayColumns(6).DataColumn.NumberFormat = "###,##0.##0"
                .Splits(0).DisplayColumns(9).DataColumn.NumberFormat = "###,##0.00"
            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the payment-method grid to ldtFormasDePago, naming the table as DataMember. It then
    ''' hides every column and shows only 0, 1 and 16 again, so the table needs at least 17 columns.
    ''' Unlike the other grids, AllowUpdate is left as it is here, and HighlightCell marks the
    ''' current cell rather than the row.
    ''' </summary>
    Private Sub FormatoGridFormasPago()
        Try
            With grdFormasPago
                .DataSource = ldtFormasDePago
                .DataMember = ldtFormasDePago.TableName
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowSort = False
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell

                'Ocultando las columnas
                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).Visible = False
                Next
                .Splits(0).DisplayColumns(0).Visible = True
                .Splits(0).DisplayColumns(1).Visible = True
                .Splits(0).DisplayColumns(16).Visible = True

                .Splits(0).DisplayColumns(0).Width = 70
                .Splits(0).DisplayColumns(1).Width = 320
                .Splits(0).DisplayColumns(16).Width = 90

                .Columns(0).Caption = "  "
                .Columns(1).Caption = "Forma de Pago"
                .Columns(16).Caption = "Importe"
                .Splits(0).DisplayColumns(0).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(16).Style.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

            End With
        Catch ex As Exception
            ' Errors here are wrapped with the original kept as InnerException, unlike the other
            ' layout methods.
            Throw New Exception("Error al tratar de dar formato a las formas de pago", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to its empty state for a new return. It creates a fresh FormasPago on the
    ''' shared connection, empties every dataset the capture uses and resets the labels. It then
    ''' clears the mode flags, hides the payment section and puts focus back in the filter box.
    ''' </summary>
    Private Sub limpiar()
        Try
            lclsFormasPago = New FormasPago(lcnConexion)

            ' Details are cleared before headers, so if the typed dataset relates them, no header
            ' is removed while detail rows still point to it. DataSet.Clear then empties any table
            ' not cleared by name.
            DevolucionesDS1.DevolucionDT.Clear()
            DevolucionesDS1.venDevolucionesDet.Clear()
            DevolucionesDS1.venDevolucionesCab.Clear()

            lDSDevolucionesAux.DevolucionDT.Clear()
            lDSDevolucionesAux.venDevolucionesDet.Clear()
            lDSDevolucionesAux.venDevolucionesCab.Clear()

            DevolucionesDS1.Clear()

            lDSVentas.VentasDetDT.Clear()
            lDSVentas.VentasCabDT.Clear()
            lDSVentas.Clear()

            lDTDevolucionDetAux.Clear()

            VentasListadoDS1.Clear()
            VentasListadoDS1.ListadoVentasCab.Clear()
            VentasListadoDS1.ListadoVentasDet.Clear()

            ' Rows.Clear drops the lot rows outright, so none are left behind as deleted rows
            ' waiting for AcceptChanges.
            ldtExistenciasLote.Rows.Clear()

            txtFiltro.Value = String.Empty

            ' The article count starts at zero in the whole-unit format, and the total starts as a
            ' literal string in the same shape Calculos writes.
            lblCantidadArticulos.Text = Format(0, FORMATCantProductosUnidad)
            lblCliente.Text = ""
            lblFecha.Text = ""
            lblTipoVenta.Text = ""
            lblFolio.Text = ""
            lblImporteTotalVenta.Text = "$ 0.00"
            lblCambio.Text = ""

            Dim lfechaini As Date
            lfechaini = Date.Now

            ' The flags are reset here so delete mode, a loaded return and the ContraVale state do
            ' not carry over from one return to the next.
            lSuprimeProducto = False
            lCargaDevolucion = False
            lTieneContraVales = False
            lAfectaVales = False
            lEstatusContraVale = ""
            lAbortaAfterColEdit = False

            mostrarFormasDePago(False)
            pnlNoMasTickets.Visible = False
            grdFormasPago.Enabled = True

            txtFiltro.Focus()

        Catch ex As Exception
            Throw New Exception("Error al limpiar el formulario", ex)
        End Try
    End Sub

#End Region ' Metodos Generales ******************************************************************************************************************************

#Region " Metodos Eliminacion de Items " '********************************************************************************************************************

    ''' <summary>
    ''' Derives the related product code from the search box by keeping the part after the first
    ''' "*", or the whole text when there is none. Example: for "3*7501", InStr gives 2, and
    ''' Substring(2) on the 0-based string returns "7501".
    ''' </summary>
    Private Function obtenerCodigoRelacionado() As String
        Try
            Dim ldtProductosRelacionados As ProductosDS.ProductosCodigosDTDataTable = New ProductosDS.ProductosCodigosDTDataTable
            Dim ldtCodigosProductos As ProductosDS.ProductosCodigosDTDataTable = New ProductosDS.ProductosCodigosDTDataTable
            Dim lcodigoRel As String = String.Empty

            '###############################################################################################################################################
            'Bandera para saber si es un código relacionado
            Dim lintPosic As Integer
            Dim lcodigoProducto As String
            lintPosic = InStr(txtConsultaProducto.Text.Trim(), "*")
            lcodigoProducto = txtConsultaProducto.Text.Trim().Substring(lintPosic)

            ' A leading "?" is stripped as well. Empty input is left empty, so the lookup does
            ' not find it.
            If lcodigoProducto.StartsWith("?") Then
                lintPosic = InStr(lcodigoProducto.Trim(), "?")
                lcodigoProducto = lcodigoProducto.Substring(lintPosic)
            End If

            ' When the quick-search grid is visible, the code in its current row replaces whatever
            ' was typed, even if the text held a different code.
            If Me.grdConsultaRapida.Visible = True Then
                lcodigoProducto = CStr(Me.grdConsultaRapida(Me.grdConsultaRapida.Row, "codigoRelacionado"))
            End If

            Return lcodigoProducto

        Catch ex As Exception
            Throw New Exception("Error al obtener código del producto", ex)
        End Try
    End Function

    ''' <summary>
    ''' Handles one entry from the search box for the given related code. The text before "*" is the
    ''' quantity, with zero turned into 1; without "*" the quantity is 1. In delete mode it removes
    ''' the code from the capture. Otherwise it confirms the code was sold, applies the unit-type
    ''' and quantity checks, reads the average cost and adds or updates the return line.
    ''' </summary>
    Private Sub BuscaProducto(ByVal codigoRelacionado As String)
        Try
            Dim lCantidadProducto As Double = 0
            Dim lcodigoProd As String = String.Empty
            Dim lintPosic As Integer = 0

            Dim lCantidadVentaMostrador As Double = 0 'variable para controlar la cantidad a devolver
            Dim lCantidadDevuelta As Double = 0
            Dim lCantidadVenta As Double = 0
            Dim ldtExistencias As InventariosDS.ExistenciasDTDataTable = New InventariosDS.ExistenciasDTDataTable

            '#################################################################################################
            lintPosic = InStr(txtConsultaProducto.Text.Trim(), "*")

            If lintPosic > 0 Then
                ' Mid is 1-based, so for "3*7501" it takes the single character before the star
                ' and gives 3. Non-numeric text makes CDbl throw, which surfaces wrapped in the
                ' error below.
                lCantidadProducto = CDbl(Mid(txtConsultaProducto.Text.Trim(), 1, lintPosic - 1))

                If lCantidadProducto = 0 Then
                    lCantidadProducto = 1
                End If

                lcodigoProd = codigoRelacionado
            Else
                lcodigoProd = codigoRelacionado
                lCantidadProducto = 1
            End If
            '###############
            Dim lrowProd() As DevolucionesDS.venDevolucionesDetRow 'tabla venDevolucionesDet
            ' The sale lines loaded into venDevolucionesDet decide whether the code belongs to
            ' this sale at all.
            lrowProd = CType(DevolucionesDS1.venDevolucionesDet.Select("codigoRelacionado = '" & lcodigoProd & "'"), DevolucionesDS.venDevolucionesDetRow()) 'Tabla Venta

            If lSuprimeProducto Then 'Bandera para saber si se esta suprimiendo un producto
                Dim larrDev() As DevolucionesDS.DevolucionDTRow 'tabla DevolucionesDT
                larrDev = CType(DevolucionesDS1.DevolucionDT.Select("codRelacionado = '" & lcodigoProd & "'"), DevolucionesDS.DevolucionDTRow())

                If larrDev.Length > 0 Then
                    Dim lDevolucionDT As DevolucionesDS.DevolucionDTRow = larrDev(0)

                    Dim lDevvenDevolucionesDet() As DevolucionesDS.venDevolucionesDetRow
                    lDevvenDevolucionesDet = CType(DevolucionesDS1.venDevolucionesDet.Select("codigoRelacionado = '" & lcodigoProd & "'"), DevolucionesDS.venDevolucionesDetRow())

                    If lDevvenDevolucionesDet.Length > 0 Then
                        Dim lDevvenDevolucionesDetRow As DevolucionesDS.venDevolucionesDetRow = lDevvenDevolucionesDet(0)
                        Dim lDevvenDevolucionesCabRow As DevolucionesDS.venDevolucionesCabRow

                        ' Only the first header row is updated, so a header must already be
                        ' loaded; with none, Rows(0) throws.
                        lDevvenDevolucionesCabRow = CType(DevolucionesDS1.venDevolucionesCab.Rows(0), DevolucionesDS.venDevolucionesCabRow)

                        ' Each header total drops by the line's per-unit value times its captured
                        ' quantity. With Precio 104.40 and Cantidad 2, subTotal falls by 208.80,
                        ' and the discount and the sale line's importeTasaIVA are scaled by the
                        ' same quantity.
                        With lDevvenDevolucionesCabRow
                            '############################################################################Quitar descuento 
                            .subTotal -= lDevolucionDT.Precio * CDbl(lDevolucionDT.Cantidad)
                            .importeDescuento -= lDevolucionDT.Descuento * CDbl(lDevolucionDT.Cantidad)
                            .importeIVA -= CDbl(lDevvenDevolucionesDetRow.importeTasaIVA) * CDbl(lDevolucionDT.Cantidad)
                            ' Resetting cantidadDevuelta stops the sale line from still counting
                            ' the removed item.
                            lDevvenDevolucionesDetRow.cantidadDevuelta = 0
                        End With
                    End If

                    ' The row is deleted only after its quantity was used for the header above,
                    ' since a deleted row's values can no longer be read.
                    larrDev(0).Delete()

                    With ldtExistenciasLote
                        Dim larrDev2() As InventariosLoteDS.ExistenciasLoteDTRow 'tabla existenciasLote
                        ' Every lot row for the code is removed, not just one. AcceptChanges then
                        ' drops them from the table instead of leaving them marked deleted, and it
                        ' also commits any other pending change in ldtExistenciasLote.
                        larrDev2 = CType(.Select("codigoRelacionado = '" & codigoRelacionado & "'"), InventariosLoteDS.ExistenciasLoteDTRow())
                        For i As Integer = 0 To larrDev2.Length - 1
                            larrDev2(i).Delete()
                        Next
                        .AcceptChanges()
                    End With

                    ' Delete mode is one-shot: the button colour and the flag go back to normal
                    ' after a successful removal.
                    btnSupr.ForeColor = System.Drawing.SystemColors.ControlText
                    lSuprimeProducto = False
                Else
                    ' When the code is not in the capture, nothing changes apart from the message,
                    ' the focus and InicializaObjetos.
                    mostrarMensaje(128)
                    txtConsultaProducto.Focus()
                    InicializaObjetos()
                End If
            Else

                If lrowProd.Length > 0 Then


                    'Promociones 
                    lCLProductos.fillData(lrowProd(0).codigoRelacionado)
                    ' The product is loaded so its unit type can be read. A quantity with a
                    ' decimal point is accepted only when prTipoUM is "G".
                    If lCantidadProducto.ToString().Contains(".") Then
                        If lCLProductos.prUnRegistro(ModuloCatalogos.Productos.campo.prTipoUM) <> "G" Then
                            mostrarMensaje(188)
                            Exit Sub
                        End If
                    End If

                    '###############
                    'Selecciona las cantidades de la DevolucionesDS y las acumula SUMA ya  devueltas
                    If Not IsDBNull(lDSDevolucionesAux.venDevolucionesDet.Compute("SUM(cantidadDevuelta)", "codigoRelacionado = '" & lcodigoProd & "'")) Then
                        ' Compute returns DBNull when no row matches, hence the check.
                        ' lDSDevolucionesAux supplies the quantities already returned for this
                        ' code.
                        lCantidadDevuelta = CType(lDSDevolucionesAux.venDevolucionesDet.Compute("SUM(cantidadDevuelta)", "codigoRelacionado = '" & lcodigoProd & "'"), Double)
                    Else
                        lCantidadDevuelta = 0
                    End If

                    'Selecciona las cantidades de la VentasDS y las acumula SUMA (venta mostrador)-----------------------------------------------------------------------
                    If Not IsDBNull(DevolucionesDS1.DevolucionDT.Compute("SUM(cantidad)", "CodRelacionado = '" & lcodigoProd & "'")) Then
                        ' This is the quantity already captured in the current return for the
                        ' code.
                        lCantidadVentaMostrador = CType(DevolucionesDS1.DevolucionDT.Compute("SUM(cantidad)", "CodRelacionado = '" & lcodigoProd & "'"), Double)
                    Else
                        lCantidadVentaMostrador = 0
                    End If
                    '####################################################################################################################################################

                    'Selecciona las cantidades de la VentasDS y las acumula SUMA (venta mostrador)-----------------------------------------------------------------------
                    If Not IsDBNull(DevolucionesDS1.venDevolucionesDet.Compute("SUM(cantidad)", "codigoRelacionado = '" & lcodigoProd & "'")) Then
                        ' This is the quantity sold on the sale line, which is the upper limit for
                        ' returns.
                        lCantidadVenta = CType(DevolucionesDS1.venDevolucionesDet.Compute("SUM(cantidad)", "codigoRelacionado = '" & lcodigoProd & "'"), Double)
                    Else
                        lCantidadVenta = 0
                    End If
                    '####################################################################################################################################################

                    'Control de cantidad a devolver a agregar (no exceda cantidad de venta)
                    If lintPosic <= 0 Then
                        ' Without "*" each entry adds one unit, so all three amounts are summed.
                        ' With 5 sold, 2 returned before and 2 captured, 2+2+1 = 5 passes, while
                        ' the next scan gives 6 and is refused.
                        If lCantidadDevuelta + lCantidadVentaMostrador + lCantidadProducto > lCantidadVenta Then
                            mostrarMensaje(56) 'msgInformacion
                            txtConsultaProducto.Focus()
                            Return
                        End If
                    Else
                        ' With "N*code" the typed quantity replaces the row quantity in
                        ' agregaCantidad instead of adding to it, so it is checked together with
                        ' quantities already returned against the sold quantity.
                        If lCantidadDevuelta + lCantidadProducto > lCantidadVenta Then
                            mostrarMensaje(56) 'msgInformacion
                            txtConsultaProducto.Focus()
                            Return
                        End If

                    End If

                    'llena las existencias por la sucursal
                    lCLInventarios.traerExistencias(lCLProductos.prUnRegistro(ModuloCatalogos.Productos.campo.prIdProducto), lClsConfiguracionGeneral.prCodigoSucursal, Today.Year, _
                    ldtExistencias, 1)

                    ' The average cost of the first stock row for this branch and the current
                    ' year, or 0 when there is none, goes into lCostoPromedio. agregaCantidad
                    ' copies that field to costoUnitario, so it must be set before the calls
                    ' below.
                    If ldtExistencias.Rows.Count > 0 Then
                        lCostoPromedio = CType(ldtExistencias.Rows(0)("costoPromedio"), Double)
                    Else
                        lCostoPromedio = 0
                    End If


                    Dim larrDev() As DevolucionesDS.DevolucionDTRow 'tabla DevolucionesDetalle
                    larrDev = CType(DevolucionesDS1.DevolucionDT.Select("codRelacionado = '" & lcodigoProd & "'"), DevolucionesDS.DevolucionDTRow())

                    ' A new line is added with importe 0 and an empty location. It is then looked
                    ' up again and passed to agregaCantidad, so price total, returned quantity,
                    ' cost and lots are filled the same way as for an existing line.
                    If larrDev.Length = 0 Then 'Verifica si no existe el codigoRelacionada en la DevolucionesDS
                        Dim lCantidadIngreso As Double = 0

                        If lintPosic > 0 Then
                            lCantidadIngreso = lCantidadProducto
                        Else
                            lCantidadIngreso = lCantidadProducto
                        End If

                        With lrowProd(0)
                            DevolucionesDS1.DevolucionDT.AddDevolucionDTRow(.codigoProducto, .descripcionProducto, "", CType(lCantidadIngreso, Decimal), _
                                                                            .precioUnitario, .importeDescuento, 0, .codigoRelacionado)
                        End With

                        txtConsultaProducto.Focus()

                        ' agregaCantidad is given the non-zero quantity, which sets the value
                        ' rather than adding to it, so the first unit is not counted twice.
                        larrDev = CType(DevolucionesDS1.DevolucionDT.Select("codRelacionado = '" & lcodigoProd & "'"), DevolucionesDS.DevolucionDTRow())
                        If larrDev.Length > 0 Then
                            agregaCantidad(larrDev(0), lCantidadProducto)
                        End If
                    Else 'Si ya existe suma la cantidad al detalle de la venta
                        ' For an existing line, "N*" replaces the quantity with N, while a plain
                        ' scan adds one unit.
                        If lintPosic > 0 Then
                            agregaCantidad(larrDev(0), lCantidadProducto)
                        Else
                            agregaCantidad(larrDev(0))
                        End If
                    End If
                Else
                    ' A code that is not on the sale is reported and nothing is added.
                    mostrarMensaje(57) 'No se encontro ningun producto
                    txtConsultaProducto.Focus()
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al buscar el producto", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a return line from explicit values rather than from the search box. It refuses the line
    ''' when the quantity exceeds the sold quantity of the first matching sale line, and a code with
    ''' no sale line passes. Unlike agregaCantidad, it leaves cantidadDevuelta and costoUnitario
    ''' untouched and passes False as the lot routine's fourth argument.
    ''' </summary>
    Private Sub agregaDevoluciones(ByVal codigo As Integer, ByVal desc As String, ByVal cantidad As Double, _
                          ByVal precio As Double, ByVal descuento As Double, ByVal importe As Double, _
                          ByVal codRelacionado As String)
        Try
            Dim fila As DevolucionesDS.DevolucionDTRow
            Dim lrowsDev() As DevolucionesDS.venDevolucionesDetRow
            lrowsDev = CType(DevolucionesDS1.venDevolucionesDet.Select("codigoRelacionado = '" & codRelacionado & "'"), DevolucionesDS.venDevolucionesDetRow())

            If lrowsDev.Length > 0 Then
                If cantidad > lrowsDev(0).cantidad Then
                    Me.mostrarMensaje(56) 'msgInformacion
                    Exit Sub
                End If
            End If

            fila = DevolucionesDS1.DevolucionDT.NewDevolucionDTRow
            fila.Codigo = codigo
            fila.Descripcion = desc
            fila.Cantidad = cantidad
            fila.Precio = precio
            fila.Descuento = descuento
            fila.Importe = importe
            fila.CodRelacionado = codRelacionado
            fila.ubicacionInventario = ""
            DevolucionesDS1.DevolucionDT.AddDevolucionDTRow(fila)

            agregarLotesCaducidad(codigo, codRelacionado, cantidad, False, False)
            txtConsultaProducto.Focus()

        Catch ex As Exception
            Throw New Exception("Error al agregar devoluciones", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets or bumps the quantity of a return line and keeps dependent data in step. A cant of 0
    ''' adds one unit and any other value replaces the quantity, so a caller cannot set 0 through
    ''' this method. The matching venDevolucionesDet line receives the same quantity and the cost
    ''' read by BuscaProducto.
    ''' </summary>
    Private Sub agregaCantidad(ByVal dr As DevolucionesDS.DevolucionDTRow, Optional ByVal cant As Double = 0)
        Try
            Dim fila() As DevolucionesDS.venDevolucionesDetRow

            Dim larrVentasDET() As VentasDS.VentasDetDTRow
            Dim ldrVentasDet As VentasDS.VentasDetDTRow

            Dim lIva As Double = 0

            larrVentasDET = CType(lDSVentas.VentasDetDT.Select("codigoRelacionado = '" & dr.CodRelacionado & "'"), VentasDS.VentasDetDTRow())
            fila = CType(DevolucionesDS1.venDevolucionesDet.Select("codigoRelacionado = '" & dr.CodRelacionado & "'"), DevolucionesDS.venDevolucionesDetRow())

            If larrVentasDET.Length > 0 Then
                ldrVentasDet = larrVentasDET(0)
                lIva = ldrVentasDet.importeTasaIVA
            Else
                lIva = 0
            End If

            If cant = 0 Then
                dr.Cantidad += 1
            Else
                dr.Cantidad = cant
            End If

            ' Line amount is Precio times quantity. Precio is the sold unit price, already net of
            ' discount and with tax: price 100, discount 10 and tax 14.40 give Precio 104.40, and
            ' quantity 2 gives 208.80.
            dr.Importe = dr.Precio * dr.Cantidad

            If fila.Length > 0 Then
                ' cantidadDevuelta is overwritten with the line total rather than added to, so
                ' repeated calls stay consistent with dr.Cantidad.
                fila(0).cantidadDevuelta = dr.Cantidad
                fila(0).costoUnitario = lCostoPromedio
            End If

            ' The lot routine gets the full line quantity, not just the increment.
            agregarLotesCaducidad(dr.Codigo, dr.CodRelacionado, CDbl(dr.Cantidad), True, False)
            txtConsultaProducto.Focus()

        Catch ex As Exception
            Throw New Exception("Error al agregar cantidad", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Totals the current return lines for display by summing quantity, and quantity times Precio,
    ''' over every DevolucionDT row. Both labels are then written, and an empty table gives 0 and $
    ''' 0.00.
    ''' </summary>
    Private Sub Calculos()
        Try
            Dim lcantidad As Double = 0
            Dim ltotal As Double = 0

            '###################################################################################
            Dim larrVentasDET() As VentasDS.VentasDetDTRow
            Dim ldrVentasDet As VentasDS.VentasDetDTRow
            Dim lIva As Double = 0

            For Each dr As DevolucionesDS.DevolucionDTRow In DevolucionesDS1.DevolucionDT.Rows
                larrVentasDET = CType(lDSVentas.VentasDetDT.Select("codigoRelacionado = '" & dr.CodRelacionado & "'"), VentasDS.VentasDetDTRow())

                If larrVentasDET.Length > 0 Then
                    ldrVentasDet = larrVentasDET(0)
                    lIva = ldrVentasDet.importeTasaIVA
                Else
                    lIva = 0
                End If

                lcantidad = lcantidad + CDbl(dr.Cantidad)
                ' The on-screen total is quantity times Precio, which already holds the sold
                ' price net of discount and with tax. Example: 2 units at 104.40 show $ 208.80.
                ltotal = ltotal + CDec(dr.Cantidad) * (CDbl(dr.Precio))
            Next

            ' A fractional count switches to the Granel format. For example, 2.5 leaves 0.5 after
            ' Mod 1 and uses FORMATCantProductosGranel, while 3 leaves 0 and uses
            ' FORMATCantProductosUnidad.
            If CDbl(lcantidad) Mod 1 > 0 Then
                lblCantidadArticulos.Text = Format(CDbl(lcantidad), FORMATCantProductosGranel)
            Else
                lblCantidadArticulos.Text = Format(CDbl(lcantidad), FORMATCantProductosUnidad)
            End If


            ' The label keeps a literal "$ " prefix, matching the value limpiar resets it to.
            lblImporteTotalVenta.Text = Format(CDbl(ltotal), "$ ###,###0.00")
            txtConsultaProducto.Focus()

        Catch ex As Exception
            Throw New Exception("Error al obtener los calculos", ex)
        End Try
    End Sub

#End Region 'Metodos Eliminacion de Items *********************************************************************************************************************


End Class
