' Sets up the supplier catalog form's grids and type combo, loads one supplier into the detail
' controls, validates supplier and credit-note input, and switches the visible panels. Every grid
' is bound to a DataTable held by the shared claseCatalogos object (cast to Proveedores), by
' lclsProveedoresListado, or by the form-level ldtMovimientosCaja. traeDatos calls FillData,
' copies the record into the controls and keeps each loaded value in the control's Tag. It then
' refreshes the day's cash movements and calls configuraGrid to rebind the grids. llenaCombo must
' fill ldtTiposProveedor before configuraCombo binds to it. The panel methods only toggle
' visibility and button state.
Imports ProyectoBase
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports ModuloCatalogos.Proveedores
Imports ModuloVentas.Compras
Imports ModuloVentas.NotaCreditoCompras
Imports ModuloVentas

Imports Torvavan.TI


Partial Public Class catFrmABCdeProveedores
    Inherits BelvoVio.cnfFrmBaseCatalogos

#Region "METODOS GENERADOS"
    ''' <summary>
    ''' Binds each grid to its table and styles columns by position, so every index below assumes
    ''' that table's column order. If a table's columns are reordered, captions, widths and formats
    ''' land on the wrong fields. Any failure is rethrown with a Spanish message, keeping the
    ''' original as the inner exception.
    ''' </summary>
    Private Sub configuraGrid()
        Try
            Dim i As Integer

            ' The listing grid is read-only apart from sorting. Its first column is hidden, the
            ' second is shown as the supplier name and the third as the status.
            With grdListadoProveedores
                .DataSource = lclsProveedoresListado.prListadoDT
                .DataMember = lclsProveedoresListado.prListadoDT.TableName
                ' Locks resizing on each display column of split 0. The same loop is repeated for
                ' every grid below.
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowFilter = False
                .AllowSort = True
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Width = 400
                .Columns(1).Caption = "Proveedor"
                .Splits(0).DisplayColumns(2).Width = 150
                .Columns(2).Caption = "Estatus"
            End With

            'Para el grid de estado de cuenta'
            With grdEstadoCuenta
                ' The statement grid shows the credit purchase headers loaded by FillData. The
                ' selected row here drives the detail filter set in traeDatos.
                .DataSource = CType(claseCatalogos, ModuloCatalogos.Proveedores).prComprasCreditoCabDT
                .DataMember = CType(claseCatalogos, ModuloCatalogos.Proveedores).prComprasCreditoCabDT.TableName
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowSort = True
                ' Columns 0 to 2 are hidden. Columns 3 to 7 are shown as document, date, amount,
                ' payments and balance.
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(3).Width = 120
                .Columns(3).Caption = "Factura/Docto."
                .Splits(0).DisplayColumns(4).Width = 120
                .Columns(4).Caption = "Fecha"
                ' Dates display as day/abbreviated month/year.
                .Columns(4).NumberFormat = "dd/MMM/yyyy"
                .Splits(0).DisplayColumns(5).Width = 100
                .Columns(5).Caption = "Importe"
                ' Two decimals with group separators, so 1234.5 displays as 1,234.50.
                .Columns(5).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(6).Width = 100
                .Columns(6).Caption = "Abonos"
                .Columns(6).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(7).Width = 80
                .Columns(7).Caption = "Saldo"
                .Columns(7).NumberFormat = "#,###,#0.00"
            End With

            'Para el grid de detalle de estado de cuenta'
            With grdDetalleEstadoCuenta
                ' The statement detail grid is bound to the purchase line table. traeDatos
                ' restricts that table's DefaultView to one folioCompra.
                .DataSource = CType(claseCatalogos, ModuloCatalogos.Proveedores).prComprasCreditoDetDT
                .DataMember = CType(claseCatalogos, ModuloCatalogos.Proveedores).prComprasCreditoDetDT.TableName
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowSort = True
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(3).Width = 120
                .Columns(3).Caption = "Código"
                .Splits(0).DisplayColumns(4).Width = 250
                .Columns(4).Caption = "Descripción"
                .Columns(5).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(5).Width = 75
                .Columns(5).Caption = "Cantidad"
                .Columns(5).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(6).Width = 80
                .Columns(6).Caption = "Precio"
                .Columns(6).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(7).Width = 80
                .Columns(7).Caption = "Importe"
                .Columns(7).NumberFormat = "#,###,#0.00"
            End With

            'Para el grid de abono de compras'
            With grdAbonoCompras
                ' The payment capture grid allows updates so amounts can be typed into the Pago
                ' column. HighlightCell marks only the current cell rather than the whole row.
                .DataSource = CType(claseCatalogos, ModuloCatalogos.Proveedores).prComprasCreditoAbonosDT
                .DataMember = CType(claseCatalogos, ModuloCatalogos.Proveedores).prComprasCreditoAbonosDT.TableName
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = True
                .AllowSort = True
                .MarqueeStyle = C1.Win.C1TrueDBGrid.MarqueeEnum.HighlightCell


                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(3).Width = 90
                .Columns(3).Caption = "Factura"
                .Splits(0).DisplayColumns(4).Width = 70
                .Columns(4).Caption = "Fecha"
                .Columns(4).NumberFormat = "dd/MMM/yyyy"
                .Splits(0).DisplayColumns(5).Width = 70
                .Columns(5).Caption = "Importe"
                .Columns(5).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(6).Width = 70
                ' DataWidth limits entry in the Pago column to eight characters.
                .Columns(6).DataWidth = 8

                .Columns(6).Caption = "Pago"
                .Columns(6).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(7).Width = 70
                .Columns(7).Caption = "Saldo"
                .Columns(7).NumberFormat = "#,###,#0.00"
            End With

            'Para el grid de notas de credito'
            With grdNotasCredito
                ' The credit note grid allows updates so cells such as the Aplicar column can be
                ' changed in place. The first column is hidden.
                .DataSource = CType(claseCatalogos, ModuloCatalogos.Proveedores).prNotasCreditoDT
                .DataMember = CType(claseCatalogos, ModuloCatalogos.Proveedores).prNotasCreditoDT.TableName
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = True
                .AllowSort = True

                .Splits(0).DisplayColumns(0).Visible = False

                .Splits(0).DisplayColumns(1).Width = 100
                .Columns(1).Caption = "Folio Nota"

                .Splits(0).DisplayColumns(2).Width = 100
                .Columns(2).Caption = "Fecha"
                .Columns(2).NumberFormat = "dd/MMM/yyyy"

                .Splits(0).DisplayColumns(3).Width = 100
                .Columns(3).Caption = "Importe"
                .Columns(3).NumberFormat = "#,###,#0.00"

                .Splits(0).DisplayColumns(4).Width = 50
                .Columns(4).Caption = "Aplicar"

            End With


            With grdDetalleAbonos

                ' The payment detail grid lists the supplier's payments from prPagosDT. It is
                ' read-only except for sorting.
                .DataSource = CType(claseCatalogos, ModuloCatalogos.Proveedores).prPagosDT
                .DataMember = CType(claseCatalogos, ModuloCatalogos.Proveedores).prPagosDT.TableName
                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowSort = True

                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(5).Visible = False
                .Splits(0).DisplayColumns(6).Visible = False
                ' Columns 7 and 8 are hidden only when the table has more than seven columns. With
                ' seven or fewer, only columns 0, 1, 2, 5 and 6 are hidden.
                If .Columns.Count > 7 Then
                    .Splits(0).DisplayColumns(7).Visible = False
                    .Splits(0).DisplayColumns(8).Visible = False
                End If

                ' Positions 4 and 3 are rebound by name to the payment date and payment amount
                ' columns of prPagosDT. Their caption and format below then apply to those fields.
                .Columns(4).DataField = CType(claseCatalogos, ModuloCatalogos.Proveedores).prPagosDT.fechaPagoColumn.ColumnName
                .Columns(3).DataField = CType(claseCatalogos, ModuloCatalogos.Proveedores).prPagosDT.importePagoColumn.ColumnName

                .Splits(0).DisplayColumns(4).Width = 120
                .Columns(4).Caption = "Fecha"
                .Columns(4).NumberFormat = "dd/MMM/yyyy"

                .Splits(0).DisplayColumns(3).Width = 120
                .Columns(3).Caption = "Importe"
                .Columns(3).NumberFormat = "#,###,#0.00"
            End With

            With grdRetirosCaja

                ' Bound to ldtMovimientosCaja, which traeDatos fills with the branch's cash
                ' movements for the day before calling this method.
                .DataSource = ldtMovimientosCaja
                .DataMember = ldtMovimientosCaja.TableName

                For i = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next

                .AllowAddNew = False
                .AllowDelete = False
                ' Updatable so the Aplicar column can be marked. traeDatos clears ReadOnly on
                ' aplicarColumn for the same reason.
                .AllowUpdate = True
                .AllowSort = True

                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Columns(2).Caption = "Observaciones"
                .Splits(0).DisplayColumns(2).Width = 260

                .Columns(3).Caption = "Importe"
                ' This format always shows at least one integer digit, so 0 displays as 0.00.
                .Columns(3).NumberFormat = "##,##0.00"
                .Splits(0).DisplayColumns(3).Width = 70

                .Columns(4).Caption = "Aplicar"
                .Splits(0).DisplayColumns(4).Width = 50
            End With

        Catch ex As Exception
            ' Every error in the method surfaces as this single message, with the original kept as
            ' the inner exception.
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the supplier type combo to ldtTiposProveedor. The type code is the stored value and
    ''' the description is what the user sees.
    ''' </summary>
    Private Sub configuraCombo()
        Try
            With cboTipoProveedor
                Dim lstrIdTipoProveedor As String = ldtTiposProveedor.codigoTipoProveedorColumn.ColumnName
                Dim lstrDescripcionTipoProveedor As String = ldtTiposProveedor.descripcionTipoProveedorColumn.ColumnName

                .DataSource = ldtTiposProveedor
                .ValueMember = lstrIdTipoProveedor
                .DisplayMember = lstrDescripcionTipoProveedor

                ' The code column is hidden by name. Only the description column, sized to the
                ' combo's width minus 3, is visible in the dropdown.
                .Splits(0).DisplayColumns(lstrIdTipoProveedor).Visible = False
                .Splits(0).DisplayColumns(lstrDescripcionTipoProveedor).Width = .Width - 3
                .Splits(0).DisplayColumns(lstrDescripcionTipoProveedor).AllowSizing = False
                .Columns(lstrDescripcionTipoProveedor).Caption = "Descripción"
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the supplier with this code for the configured branch. Returns True and fills the
    ''' controls when FillData succeeds, and returns False without touching the controls otherwise.
    ''' </summary>
    Private Function traeDatos(ByVal codigoProveedor As Integer) As Boolean
        Try
            If CType(claseCatalogos, ModuloCatalogos.Proveedores).FillData(codigoProveedor, lClsConfiguracionGeneral.prCodigoSucursal) = True Then

                With CType(claseCatalogos, ModuloCatalogos.Proveedores)

                    'Para cargar los datos generales del Proveedor'
                    txtNombreProveedor.Value = .prUnRegistro(ModuloCatalogos.Proveedores.campo.nombreProveedor)
                    ' Each Tag keeps the value as loaded, giving a baseline copy of what was read
                    ' for this supplier.
                    txtNombreProveedor.Tag = txtNombreProveedor.Text

                    ' Only the status "A" checks the Activo box. Any other value, including an
                    ' empty one, leaves it unchecked.
                    If .prUnRegistro(ModuloCatalogos.Proveedores.campo.estadoProveedor) = "A" Then
                        chkActivo.Checked = True
                    Else
                        chkActivo.Checked = False
                    End If
                    ' This Tag stores a Boolean, unlike the text stored in the other controls'
                    ' Tags.
                    chkActivo.Tag = chkActivo.Checked
                    chkActivo.Enabled = True

                    txtDireccion.Value = .prUnRegistro(ModuloCatalogos.Proveedores.campo.direccionProveedor)
                    txtDireccion.Tag = txtDireccion.Text

                    txtRFC.Text = .prUnRegistro(ModuloCatalogos.Proveedores.campo.rfcProveedor)
                    txtRFC.Tag = txtRFC.Text

                    txtTelefono.Value = .prUnRegistro(ModuloCatalogos.Proveedores.campo.telefono)
                    txtTelefono.Tag = txtTelefono.Text

                    txtDescuento.Value = .prUnRegistro(ModuloCatalogos.Proveedores.campo.descuentoProveedor)
                    txtDescuento.Tag = txtDescuento.Text

                    cboTipoProveedor.SelectedValue = .prUnRegistro(ModuloCatalogos.Proveedores.campo.tipoProveedor)
                    ' The Tag keeps the displayed description, not the selected code, so any
                    ' comparison against it must use the combo's Text.
                    cboTipoProveedor.Tag = cboTipoProveedor.Text

                    'Para cargar los datos del Panel de Cabecero'
                    lblNombreProveedor.Text = txtNombreProveedor.Text
                    ' The balance is formatted with a dollar prefix, so 1234.5 shows as "$
                    ' 1,234.50". The credit note total on the next line uses the same format.
                    lblImporteSaldo.Text = "$ " & Format(.prUnRegistro(ModuloCatalogos.Proveedores.campo.impoteSaldoProveedores), "##,###,##0.00")
                    lblImporteNotasCredito.Text = "$ " & Format(.prUnRegistro(ModuloCatalogos.Proveedores.campo.importeNotasCreditoProveedores), "##,###,##0.00")
                    ' These grids are unbound here so that configuraGrid rebinds them to the
                    ' freshly loaded tables.
                    grdEstadoCuenta.DataSource = Nothing

                    'Para cargar los movimientos de caja del dia
                    grdDetalleEstadoCuenta.DataSource = Nothing
                    grdDetalleAbonos.DataSource = Nothing
                    grdRetirosCaja.DataSource = Nothing
                    ' Refills ldtMovimientosCaja with the branch's cash movements for the day.
                    ' This must happen before configuraGrid binds grdRetirosCaja to the table.
                    .consultaMovimientosCajaDelDia(lClsConfiguracionGeneral.prCodigoSucursal, ldtMovimientosCaja)
                    ' Makes the Aplicar column writable so rows can be marked in the retiros grid.
                    ldtMovimientosCaja.aplicarColumn.ReadOnly = False
                    configuraGrid()
                    ' With at least one header, the detail view is filtered to the folio of the
                    ' grid's current row. Single quotes are doubled so a folio such as A'1 stays a
                    ' valid filter literal. With no headers, the filter matches only an empty
                    ' folio.
                    If .prComprasCreditoCabDT.DefaultView.Count > 0 Then
                        .prComprasCreditoDetDT.DefaultView.RowFilter = "folioCompra ='" & grdEstadoCuenta(grdEstadoCuenta.Row, ColEdoCab.folioCompra).ToString.Replace("'", "''") & "'"
                    Else
                        .prComprasCreditoDetDT.DefaultView.RowFilter = "folioCompra =''"
                    End If
                End With
                traeDatos = True
            Else
                traeDatos = False
            End If
            ' The flag ends up False after a successful load and True when the supplier was not
            ' found.
            lComponentesInicializados = Not traeDatos
        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Delegates to the overload that inspects the controls of the detail panel.
    ''' </summary>
    Private Overloads Function cambios() As Boolean
        Try
            cambios = cambios(pnlDetalleCatalogo.Controls)
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns False with message 38 when a required field is missing or the RFC is invalid.
    ''' Returns False with message 13 when the typed name belongs to a different supplier. Otherwise
    ''' returns True.
    ''' </summary>
    Private Function validaDatos() As Boolean
        Try
            Dim lclsTmpProveedor As New ModuloCatalogos.Proveedores(lcnConexion)

            If validaDatosObligatorios() = False Then
                mostrarMensaje(38)
                Return False
            End If

            lclsTmpProveedor = New ModuloCatalogos.Proveedores(lcnConexion)
            ' Looks up a supplier by the trimmed name. When a match exists, a form with no loaded
            ' supplier means a new record with a taken name, so it is rejected. A loaded supplier
            ' whose code differs from the match's code is also rejected. When the codes match, the
            ' user is editing that same supplier, so the name passes.
            If lclsTmpProveedor.FillData(txtNombreProveedor.Text.Trim.ToString) = True Then
                If Not CType(claseCatalogos, ModuloCatalogos.Proveedores).hayDatos() Then
                    mostrarMensaje(13)
                    txtNombreProveedor.Focus()
                    Return False
                End If

                If CType(claseCatalogos, ModuloCatalogos.Proveedores).prUnRegistro(ModuloCatalogos.Proveedores.campo.codigoProveedor) <> lclsTmpProveedor.prUnRegistro(ModuloCatalogos.Proveedores.campo.codigoProveedor) Then
                    mostrarMensaje(13)
                    txtNombreProveedor.Focus()
                    Return False
                End If
            End If

            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks every field without stopping at the first failure, so each faulty control gets its
    ''' own error icon. Returns True only when none failed, and clears earlier icons first.
    ''' </summary>
    Private Function validaDatosObligatorios() As Boolean
        Try
            Dim lblnError As Boolean
            ErrorProvider1.Clear()
            If txtNombreProveedor.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtNombreProveedor, "Escriba un nombre para el Proveedor")
                lblnError = True
            End If
            If txtDireccion.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtDireccion, "Proporcione una dirección")
                lblnError = True
            End If
            If txtTelefono.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtTelefono, "Escriba un telefono")
                lblnError = True
            End If
            If cboTipoProveedor.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(cboTipoProveedor, "Seleccione el tipo de proveedor")
                lblnError = True
            End If
            If txtRFC.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtRFC, "Proporcione el RFC del proveedor")
                lblnError = True
            End If
            ' Any non-empty RFC text, even spaces, is passed to validaRFC. An RFC made only of
            ' spaces is therefore flagged by both checks, and the later message replaces the
            ' earlier one.
            If txtRFC.Text.Length <> 0 Then
                If validaRFC(txtRFC.Text) = False Then
                    ErrorProvider1.SetError(txtRFC, "Proporcione un RFC válido")
                    lblnError = True
                End If
            End If
            Return Not lblnError
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los datos obligatorios", ex)
        End Try
    End Function

    ''' <summary>
    ''' Validates the credit note capture fields. Returns False when a field is missing, when
    ''' subtotal plus IVA differs from the total, or when existeNotaCredito reports the note already
    ''' exists.
    ''' </summary>
    Private Function validaDatosNotaCredito() As Boolean
        Try
            Dim lblnError As Boolean
            ErrorProvider1.Clear()

            If txtFolioNota.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtFolioNota, "Escriba un Folio de Nota")
                lblnError = True
            End If

            ' Val reads only a leading number and returns 0 for empty or non-numeric text, so
            ' either case is flagged as missing.
            If Val(txtSubTotal.Text) = 0 Then
                ErrorProvider1.SetError(txtSubTotal, "Escriba un subtotal")
                lblnError = True
            End If
            If Val(TxtTotal.Text) = 0 Then
                ErrorProvider1.SetError(TxtTotal, "Escriba un total")
                lblnError = True
            End If

            Dim lSubTotal, lIva, lTotal As Double

            ' Empty fields count as 0. Non-numeric text makes CDbl throw, which ends in the Catch
            ' below.
            If txtSubTotal.Text.Length = 0 Then
                lSubTotal = 0
            Else
                lSubTotal = CDbl(txtSubTotal.Text)
            End If

            If txtIVA.Text.Length = 0 Then
                lIva = 0
            Else
                lIva = CDbl(txtIVA.Text)
            End If

            If TxtTotal.Text.Length = 0 Then
                lTotal = 0
            Else
                lTotal = CDbl(TxtTotal.Text)
            End If

            ' Subtotal plus IVA must equal the total to the cent. Example: 100.00 + 16.00 = 116.00
            ' passes, but a total of 116.01 is flagged.
            If Math.Round(lSubTotal + lIva, 2) <> Math.Round(lTotal, 2) Then
                ErrorProvider1.SetError(TxtTotal, "Los importes de Subtotal, IVA y Total no coinciden, favor de verificar")
                lblnError = True
            End If

            ' Message 184 is shown once for all field errors. The existence check runs only when
            ' every field is valid, and a duplicate returns False without setting an error icon.
            If lblnError Then
                mostrarMensaje(184)
            Else
                If existeNotaCredito() = True Then
                    Return False
                End If
            End If
            Return Not lblnError
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los datos obligatorios de la ", ex)
        End Try
    End Function

    ''' <summary>
    ''' Clears the form through limpiar and puts focus on the name field for a new entry.
    ''' </summary>
    Private Sub Nuevo(ByVal guardaPrincipal As Boolean)
        Try
            limpiar()
            txtNombreProveedor.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills ldtTiposProveedor with the supplier types. This must run before configuraCombo binds
    ''' the combo to that table.
    ''' </summary>
    Private Sub llenaCombo()
        Try
            lclsProveedoresListado.FillDataTiposProveedor(ldtTiposProveedor)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el combo de tipos de proveedores", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the header and statement panels, hides the others and disables the statement button.
    ''' Payment, payment detail and credit note buttons are enabled, and Guardar is disabled.
    ''' </summary>
    Private Sub mostrarPanelEstadoDeCuenta()
        Try
            pnlCabeceroProveedor.Visible = True
            pnlEstadoCuenta.Visible = True
            pnlEstadoCuenta.Enabled = True
            pnlDetalleCatalogo.Visible = False
            pnlListadoCatalogo.Visible = False
            pnlCapturaAbonos.Visible = False
            pnlDetalleAbonos.Visible = False
            pnlNotasCredito.Visible = False
            pnlCapturaAbonos.Enabled = True
            pnlRegNotasCredito.Visible = False
            lblEncabezadoForma.Text = Me.Text & " - Estado de Cuenta"

            btnEstadoCuenta.Enabled = False
            btnDetalleAbonos.Enabled = True
            btnAbonar.Enabled = True
            btnCancelarPago.Visible = False
            btnRegNotasCredito.Enabled = True
            btnModificar.Enabled = True
            btnGuardar.Enabled = False
            btnBuscar.Enabled = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel de estado de cuenta", ex)
        End Try
    End Sub

    ''' <summary>
    ''' With True, the payment capture panel is opened over the statement panel, which stays visible
    ''' but disabled. With False, the capture panel is hidden, the amount and its Tag are reset to
    ''' 0, and the statement panel is re-enabled. Button states that both cases share are set after
    ''' the If.
    ''' </summary>
    Private Sub mostrarPanelAbonos(ByVal mostrar As Boolean)
        Try
            If mostrar = True Then

                pnlCabeceroProveedor.Visible = True
                pnlEstadoCuenta.Visible = True
                pnlEstadoCuenta.Enabled = False
                pnlRegNotasCredito.Visible = False
                pnlCapturaAbonos.Visible = True
                ' Turned off while the capture panel is open.
                Me.CerrarPantallaEsc = False
                pnlDetalleCatalogo.Visible = False
                pnlDetalleAbonos.Visible = False
                pnlListadoCatalogo.Visible = False
                ' The statement panel stays visible, so the capture panel is brought to the front
                ' to be drawn on top of it.
                pnlCapturaAbonos.BringToFront()
                pnlNotasCredito.Visible = False
                pnlCapturaAbonos.Enabled = True

                lblEncabezadoForma.Text = Me.Text & " - Abonar"
                btnEstadoCuenta.Enabled = True
                btnDetalleAbonos.Enabled = True
                btnAbonar.Enabled = False
                btnCancelarPago.Visible = False
                btnModificar.Enabled = True
                btnGuardar.Enabled = False
                btnBuscar.Enabled = True
                btnImprimir.Enabled = False

                grdAbonoCompras.Focus()
            Else
                btnAbonar.Enabled = True
                btnEstadoCuenta.Enabled = False
                txtImporteAbonar.Value = 0
                txtImporteAbonar.Tag = 0
                pnlCapturaAbonos.Visible = False
                pnlEstadoCuenta.Enabled = True
                lblEncabezadoForma.Text = Me.Text & " - Estado de Cuenta"
                btnImprimir.Enabled = True
            End If
            ' These states apply to both branches and repeat some of the values set inside the
            ' True branch.
            btnDetalleAbonos.Enabled = True
            btnCancelarPago.Visible = False
            btnRegNotasCredito.Enabled = True
            btnModificar.Enabled = True
            btnGuardar.Enabled = False
            btnBuscar.Enabled = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar/ocultar el panel de Abonos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the payment detail panel under the supplier header and hides the capture, statement,
    ''' catalog and credit note panels.
    ''' </summary>
    Private Sub mostrarPanelDetalleAbonos()
        Try
            pnlCabeceroProveedor.Visible = True
            pnlDetalleAbonos.Visible = True
            pnlCapturaAbonos.Visible = False
            pnlEstadoCuenta.Visible = False
            pnlDetalleCatalogo.Visible = False
            pnlListadoCatalogo.Visible = False
            pnlNotasCredito.Visible = False
            pnlCapturaAbonos.Enabled = True
            pnlRegNotasCredito.Visible = False

            lblEncabezadoForma.Text = Me.Text & " - Detalle de Abonos"


            grdDetalleAbonos.Focus()

            btnEstadoCuenta.Enabled = True
            btnDetalleAbonos.Enabled = False
            btnAbonar.Enabled = True
            ' Cancelar pago is offered only when the supplier has at least one payment in
            ' prPagosDT.
            If CType(claseCatalogos, ModuloCatalogos.Proveedores).prPagosDT.Rows.Count > 0 Then
                btnCancelarPago.Visible = True
            Else
                btnCancelarPago.Visible = False
            End If
            btnRegNotasCredito.Enabled = True
            btnModificar.Enabled = True
            btnGuardar.Enabled = False
            btnBuscar.Enabled = True
            btnImprimir.Enabled = True

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar/ocultar el panel de detalle de Abonos", ex)
        End Try
    End Sub

#End Region

End Class
