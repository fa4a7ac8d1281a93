' Configures the C1TrueDBGrid grids of an invoice registration form, and fills its customer fields
' from either of two customer sources. Each formatting routine sets captions, visibility, locking,
' widths, heading alignment and number formats by fixed column index, so it must run after its
' grid's columns exist. Two routines bind their own data tables first; the detail and
' sales-listing routines rely on the grid already being bound. traeDatos looks up the RFC among
' credit customers, falls back to cash-sale invoice customers, and records the customer type,
' customer code and payment-form code in form state. Every routine catches any exception and
' throws a new Exception in its place.
Partial Public Class cajFrmRegistroFacturas
    Inherits BelvoVio.cnfFrmBase

#Region "Declaraciones"

#End Region

    ''' <summary>
    ''' Formats the sales-to-invoice grid and the totals grid beneath it. The indexed calls assume
    ''' the sales table has at least seven columns: a key at index 0, then folio, date, subtotal,
    ''' discount, VAT and total. With fewer columns, an index access throws and the catch rethrows
    ''' it.
    ''' </summary>
    Private Sub FormatoGridListadoVentasFacturacion()
        Try
            Dim lintIndiceColumna As Integer
            With grdVentasFacturacion
                ' The data source is bound before any column is touched, because both loops and
                ' every indexed access depend on the column collection that the binding produces.
                .DataSource = ldtVentasFacturacion
                .DataMember = "ldtVentasFacturacion"
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = True
                ' The six visible columns add up to 150+150+130*4 = 820 pixels, which fits inside
                ' this 838-pixel grid width.
                .Width = 838

                ' Turns off resizing on every column, the hidden key included, so the fixed widths
                ' set below cannot be changed by dragging. With zero columns the loop does
                ' nothing, but the indexed lines that follow would then fail.
                For lintIndiceColumna = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(lintIndiceColumna).AllowSizing = False
                Next

                .Columns(1).Caption = "Folio Venta"
                .Columns(2).Caption = "Fecha"
                .Columns(3).Caption = "Subtotal"
                .Columns(4).Caption = "Descuento"
                .Columns(5).Caption = "IVA"
                .Columns(6).Caption = "Total"

                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(2).Locked = True
                .Splits(0).DisplayColumns(3).Locked = True
                .Splits(0).DisplayColumns(4).Locked = True
                .Splits(0).DisplayColumns(5).Locked = True
                .Splits(0).DisplayColumns(6).Locked = True

                ' Column 0 is hidden, which is why it gets no caption, width or alignment here.
                .Splits(0).DisplayColumns(0).Visible = False

                .Splits(0).DisplayColumns(1).Width = 150
                .Splits(0).DisplayColumns(2).Width = 150
                .Splits(0).DisplayColumns(3).Width = 130
                .Splits(0).DisplayColumns(4).Width = 130
                .Splits(0).DisplayColumns(5).Width = 130
                .Splits(0).DisplayColumns(6).Width = 130

                .Splits(0).DisplayColumns(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(2).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(3).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(4).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(5).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(6).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                ' The date column takes a day/abbreviated-month/year pattern, while the four
                ' amount columns use a grouped two-decimal format, so 1234.5 displays as 1,234.50
                ' and 0 as 0.00.
                .Splits(0).DisplayColumns(2).DataColumn.NumberFormat = "dd/MMM/yyyy"
                .Splits(0).DisplayColumns(3).DataColumn.NumberFormat = "###,###,##0.00"
                .Splits(0).DisplayColumns(4).DataColumn.NumberFormat = "###,###,##0.00"
                .Splits(0).DisplayColumns(5).DataColumn.NumberFormat = "###,###,##0.00"
                .Splits(0).DisplayColumns(6).DataColumn.NumberFormat = "###,###,##0.00"


            End With

            ' The totals grid is expected to hold four amount columns in the order subtotal,
            ' discount, VAT, total, matching the captions set at indices 0 to 3.
            With grdTotales
                .DataSource = ldtFacturasTotales
                .DataMember = "ldtFacturasTotales"
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                ' Sorting and column moving are both turned off, so the four totals always stay in
                ' the order given by the captions.
                .AllowSort = False
                .AllowColMove = False

                ' One loop gives every totals column the same fixed size and amount format, so
                ' adding a column to the totals table formats it automatically; only the caption
                ' has to be added by hand.
                For lintIndiceColumna = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(lintIndiceColumna).AllowSizing = False
                    .Splits(0).DisplayColumns(lintIndiceColumna).Width = 85
                    .Splits(0).DisplayColumns(lintIndiceColumna).Height = 21
                    .Splits(0).DisplayColumns(lintIndiceColumna).DataColumn.NumberFormat = "###,###,##0.00"
                Next

                .Columns(0).Caption = "Subtotal"
                .Columns(1).Caption = "Descuento"
                .Columns(2).Caption = "IVA"
                .Columns(3).Caption = "Total"

            End With

        Catch ex As Exception
            ' The original exception survives only as text in the new message, not as an inner
            ' exception.
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Formats the sale-detail grid, which must already be bound to a source with at least 13
    ''' columns, since this routine sets no DataSource. Only code, description, quantity and price
    ''' (indices 2, 3, 4 and 12) stay visible. Every visible column is locked, so the grid is
    ''' read-only for display.
    ''' </summary>
    Private Sub FormatoGridDetalleVentas()
        Try
            With grdDetalleVenta
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = False

                .Splits(0).DisplayColumns(0).Visible = False 'campo llave del detalle de ventas
                .Splits(0).DisplayColumns(1).Visible = False 'campo llave del detalle de ventas
                .Splits(0).DisplayColumns(2).Visible = True 'Codigo
                .Splits(0).DisplayColumns(3).Visible = True 'descripcion
                .Splits(0).DisplayColumns(4).Visible = True 'cantidad
                .Splits(0).DisplayColumns(6).Visible = False 'Stock
                .Splits(0).DisplayColumns(7).Visible = False 'Descuento
                .Splits(0).DisplayColumns(8).Visible = False 'Exento
                .Splits(0).DisplayColumns(9).Visible = False 'importe
                .Splits(0).DisplayColumns(10).Visible = False 'IVA
                .Splits(0).DisplayColumns(11).Visible = False 'Total
                .Splits(0).DisplayColumns(5).Visible = False 'Botones
                .Splits(0).DisplayColumns(12).Visible = True 'Precio

                ' Column 0 is hidden above, so its caption, lock and width only take effect if it
                ' is made visible again.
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

                .Splits(0).DisplayColumns(0).Width = 10 'Folio de la venta
                .Splits(0).DisplayColumns(2).Width = 105 'Codigo
                .Splits(0).DisplayColumns(3).Width = 340 'Descripcison
                .Splits(0).DisplayColumns(4).Width = 85 ' cantidad
                .Splits(0).DisplayColumns(12).Width = 85 ' Precio

                .Splits(0).DisplayColumns(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(2).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(3).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                ' Quantity and price headings are aligned Far, unlike the centred text headings,
                ' so they line up with right-side numeric values.
                .Splits(0).DisplayColumns(4).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far
                .Splits(0).DisplayColumns(12).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Far

                ' Quantity and price use different numeric formats; the price format always shows
                ' two decimals, so 1234.5 displays as 1,234.50.
                .Splits(0).DisplayColumns(4).DataColumn.NumberFormat = "###,##0.##0"
                .Splits(0).DisplayColumns(12).DataColumn.NumberFormat = "###,##0.00"

            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the quick customer lookup grid to GridConsultaRapidaDT and shows only the customer
    ''' name in column 1; column 0 is hidden. The visible name column is 477 pixels wide inside a
    ''' grid 500 pixels wide.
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

                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = True 'Razon social del cliente

                .Columns(1).Caption = "Cliente"

                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True

                .Splits(0).DisplayColumns(0).Width = 10
                .Splits(0).DisplayColumns(1).Width = 477

            End With
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Formats the sales listing grid, which must already be bound to a source with at least five
    ''' columns. Column 2, the customer code, stays loaded but hidden, which is why it gets a lock
    ''' but no caption, width or alignment.
    ''' </summary>
    Private Sub FormatoGridListadoVentas()
        Try
            With grdListadoVentas
                .AllowRowSelect = True
                .AllowColSelect = False
                .AllowUpdate = False
                .AllowSort = True

                .Columns(0).Caption = "Folio Venta"
                .Columns(1).Caption = "Fecha"
                .Columns(3).Caption = "Cliente"
                .Columns(4).Caption = "Tipo Venta"

                .Splits(0).DisplayColumns(0).Locked = True
                .Splits(0).DisplayColumns(1).Locked = True
                .Splits(0).DisplayColumns(2).Locked = True
                .Splits(0).DisplayColumns(3).Locked = True
                .Splits(0).DisplayColumns(4).Locked = True

                .Splits(0).DisplayColumns(2).Visible = False 'Se oculta el codigo del cliente

                .Splits(0).DisplayColumns(0).Width = 85
                .Splits(0).DisplayColumns(1).Width = 75
                .Splits(0).DisplayColumns(3).Width = 370
                .Splits(0).DisplayColumns(4).Width = 85

                .Splits(0).DisplayColumns(0).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(1).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(3).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center
                .Splits(0).DisplayColumns(4).HeadingStyle.HorizontalAlignment = C1.Win.C1TrueDBGrid.AlignHorzEnum.Center

                ' Only the date column gets a display format; folio, customer and sale type show
                ' their raw values.
                .Splits(0).DisplayColumns(1).DataColumn.NumberFormat = "dd/MMM/yyyy"

            End With

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the RFC is found in either source, and False only when both lookups fail.
    ''' In the False case, the form fields keep whatever they held before. In both branches, each
    ''' field's Tag receives a copy of the text just loaded, recording the value as it came from the
    ''' data source.
    ''' </summary>
    Private Function traeDatos(ByVal RFC As String) As Boolean
        Try
            If lclsClientes.FillData(RFC) Then
                ' The customer type is set before any field is filled, so it is already credit
                ' even if a later conversion throws.
                Me.tipoCliente = cajFrmRegistroFacturas.uTipoCliente.credito
                With lclsClientes
                    'A este se le asigna el nombre corto...
                    Me.txtNombreCliente.Value = .prUnRegistro(ModuloCatalogos.Clientes.campo.cliente)
                    Me.txtNombreCliente.Tag = Me.txtNombreCliente.Text

                    ' The customer name field and the short name field both receive the same value
                    ' from the cliente column.
                    Me.txtCliente.Value = .prUnRegistro(ModuloCatalogos.Clientes.campo.cliente)
                    Me.txtCliente.Tag = Me.txtCliente.Text

                    Me.txtDireccion.Value = .prUnRegistro(ModuloCatalogos.Clientes.campo.direccionCliente)
                    Me.txtDireccion.Tag = Me.txtDireccion.Text

                    Me.txtRFC.Value = .prUnRegistro(ModuloCatalogos.Clientes.campo.rfc)
                    Me.txtRFC.Tag = Me.txtRFC.Text

                    Me.txtColonia.Value = .prUnRegistro(ModuloCatalogos.Clientes.campo.coloniaCliente)
                    Me.txtColonia.Tag = Me.txtColonia.Text

                    Me.txtCodigoPostal.Value = .prUnRegistro(ModuloCatalogos.Clientes.campo.codigoPostalCliente)
                    Me.txtCodigoPostal.Tag = Me.txtCodigoPostal.Text

                    Me.txtCiudad.Value = .prUnRegistro(ModuloCatalogos.Clientes.campo.ciudadCliente)
                    Me.txtCiudad.Tag = Me.txtCiudad.Text

                    Me.txtMunicipioDelegacion.Value = .prUnRegistro(ModuloCatalogos.Clientes.campo.municipio)
                    Me.txtMunicipioDelegacion.Tag = Me.txtMunicipioDelegacion.Text

                    Me.txtEstado.Value = .prUnRegistro(ModuloCatalogos.Clientes.campo.estadoCliente)
                    Me.txtEstado.Tag = Me.txtEstado.Text

                    ' CInt throws if the stored code is DBNull or not numeric. The catch below
                    ' then reports it as a data-loading error, after the text fields have already
                    ' been filled.
                    Me.lCodigoCliente = CInt(.prUnRegistro(ModuloCatalogos.Clientes.campo.codigoCliente))
                    Me.lCodigoFormaPagoCliente = CInt(.prUnRegistro(ModuloCatalogos.Clientes.campo.codigoFormaPago))

                    Return True
                End With
            Else

                ' The type becomes cash before the cash lookup runs, so it stays cash even when
                ' that lookup fails and the function returns False.
                Me.tipoCliente = cajFrmRegistroFacturas.uTipoCliente.contado
                If lclsFacturacion.fillDataClientesFacturasContado(RFC) = True Then
                    With lclsFacturacion
                        'A este se le asigna el nombre corto...
                        Me.lAbortaChange = True
                        Me.txtRFC.Value = .prClientesContado(ModuloVentas.Facturas.clientesContado.rfc)
                        Me.txtRFC.Tag = Me.txtRFC.Text
                        Me.lAbortaChange = False


                        Me.txtNombreCliente.Value = .prClientesContado(ModuloVentas.Facturas.clientesContado.razonSocial)
                        Me.txtNombreCliente.Tag = Me.txtNombreCliente.Text

                        Me.txtCliente.Value = .prClientesContado(ModuloVentas.Facturas.clientesContado.razonSocial)
                        Me.txtCliente.Tag = Me.txtCliente.Text

                        Me.txtDireccion.Value = .prClientesContado(ModuloVentas.Facturas.clientesContado.direccion)
                        Me.txtDireccion.Tag = Me.txtDireccion.Text


                        Me.txtColonia.Value = .prClientesContado(ModuloVentas.Facturas.clientesContado.colonia)
                        Me.txtColonia.Tag = Me.txtColonia.Text

                        Me.txtCodigoPostal.Value = .prClientesContado(ModuloVentas.Facturas.clientesContado.codigoPostal)
                        Me.txtCodigoPostal.Tag = Me.txtCodigoPostal.Text

                        Me.txtCiudad.Value = .prClientesContado(ModuloVentas.Facturas.clientesContado.ciudad)
                        Me.txtCiudad.Tag = Me.txtCiudad.Text

                        Me.txtMunicipioDelegacion.Value = .prClientesContado(ModuloVentas.Facturas.clientesContado.delegacionMunicipio)
                        Me.txtMunicipioDelegacion.Tag = Me.txtMunicipioDelegacion.Text

                        Me.txtEstado.Value = .prClientesContado(ModuloVentas.Facturas.clientesContado.estado)
                        Me.txtEstado.Tag = Me.txtEstado.Text

                        ' Cash-sale customers have no customer code or payment form of their own,
                        ' so both values are fixed at 1.
                        Me.lCodigoCliente = 1
                        Me.lCodigoFormaPagoCliente = 1

                    End With

                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            ' Unlike the grid routines, this keeps the original exception as the inner exception
            ' under a fixed message.
            Throw New Exception("Error al tratar de traer los datos", ex)
        End Try
    End Function

End Class
