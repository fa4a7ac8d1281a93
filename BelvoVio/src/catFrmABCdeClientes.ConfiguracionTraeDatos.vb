' Fills the customer catalog form's detail panel from the record for one customer and branch, and
' binds four read-only grids: the customer list, the credit-sale headers, their line items and the
' payments. traeDatos asks claseCatalogos to load the customer, copies each field into its
' control, and keeps a copy of the loaded value in the control's Tag. It then clears the three
' account grids, calls configuraGrid to rebind and format all four, and filters the line items to
' the selected sale. cambios looks only at the detail panel's controls. validaDatos checks
' required fields and then rejects a name already used by a different customer.
Imports ModuloCatalogos.Clientes
Imports ProyectoBase
Partial Public Class catFrmABCdeClientes
    Inherits BelvoVio.cnfFrmBaseCatalogos

    ''' <summary>
    ''' Binds each grid to its DataTable and then sets columns by position, so the column indexes
    ''' below must match the column order of those tables. Any failure is rethrown with a
    ''' grid-specific message, with the original error kept as the inner exception.
    ''' </summary>
    Private Sub configuraGrid()
        Try
            With Me.grdListadoClientes
                .DataSource = Me.lclsClientesListado.prListadoDT
                .DataMember = Me.lclsClientesListado.prListadoDT.TableName

                ' Column resizing is turned off for every bound column before the individual
                ' widths are set, so users cannot change the layout.
                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next

                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False

                .AllowFilter = False
                .AllowSort = True

                ' Column 0 is bound but hidden. Only columns 1 and 2 are visible, with fixed
                ' widths and captions.
                .Splits(0).DisplayColumns(0).Visible = False

                .Splits(0).DisplayColumns(1).Width = 400
                .Columns(1).Caption = "Cliente"

                .Splits(0).DisplayColumns(2).Width = 150
                .Columns(2).Caption = "Límite  de Crédito"
                .Columns(2).NumberFormat = "###,##0.00"

            End With

            With Me.grdEstadoCuenta
                .DataSource = Me.claseCatalogos.prVentasCreditoCabDT
                .DataMember = Me.claseCatalogos.prVentasCreditoCabDT.TableName

                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next

                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False

                .AllowSort = True

                ' Columns 1, 2, 6 and 7 are hidden. The visible columns are 0, 3, 4, 5 and 8, with
                ' 8 shown as the balance.
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(6).Visible = False
                .Splits(0).DisplayColumns(7).Visible = False

                .Splits(0).DisplayColumns(0).Width = 120
                .Columns(0).Caption = "Ticket"

                .Splits(0).DisplayColumns(3).Width = 120
                .Columns(3).Caption = "Fecha"
                .Columns(3).NumberFormat = "dd/MMM/yyyy"

                .Splits(0).DisplayColumns(4).Width = 100
                .Columns(4).Caption = "Importe"
                .Columns(4).NumberFormat = "#,###,#0.00"

                .Splits(0).DisplayColumns(5).Width = 100
                .Columns(5).Caption = "Abonos"
                .Columns(5).NumberFormat = "#,###,#0.00"

                .Splits(0).DisplayColumns(8).Width = 80
                .Columns(8).Caption = "Saldo"
                .Columns(8).NumberFormat = "#,###,#0.00"

            End With

            With Me.grdDetalleEstadoCuenta
                .DataSource = Me.claseCatalogos.prVentasCreditoDetDT
                .DataMember = Me.claseCatalogos.prVentasCreditoDetDT.TableName

                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next

                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowSort = True
                ' The first two columns are hidden. Columns 2 to 6 show the code, description,
                ' quantity, price and amount.
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(0).Visible = False

                .Splits(0).DisplayColumns(2).Width = 120
                .Columns(2).Caption = "Código"

                .Splits(0).DisplayColumns(3).Width = 250
                .Columns(3).Caption = "Descripción"

                .Columns(4).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(4).Width = 80
                .Columns(4).Caption = "Cantidad"

                .Columns(4).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(5).Width = 80
                .Columns(5).Caption = "Precio"

                .Columns(5).NumberFormat = "#,###,#0.00"
                .Splits(0).DisplayColumns(6).Width = 80
                .Columns(6).Caption = "Importe"
                .Columns(6).NumberFormat = "#,###,#0.00"

            End With
            With Me.grdDetalleAbonos
                .DataSource = Me.claseCatalogos.prPagosDT
                .DataMember = Me.claseCatalogos.prPagosDT.TableName
                Dim cad As Integer
                For cad = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(cad).AllowSizing = False
                Next

                .AllowAddNew = False
                .AllowDelete = False
                .AllowUpdate = False
                .AllowSort = True
                ' Seven of the nine columns are hidden, leaving only 3 and 4 visible.
                .Splits(0).DisplayColumns(0).Visible = False
                .Splits(0).DisplayColumns(1).Visible = False
                .Splits(0).DisplayColumns(2).Visible = False
                .Splits(0).DisplayColumns(5).Visible = False
                .Splits(0).DisplayColumns(6).Visible = False
                .Splits(0).DisplayColumns(7).Visible = False
                .Splits(0).DisplayColumns(8).Visible = False
                ' Columns 3 and 4 are rebound by name to the payment date and payment amount
                ' fields, so they show those fields whatever position the table gives them.
                .Columns(3).DataField = (Me.claseCatalogos.prPagosDT.fechaPagoColumn.ColumnName)
                .Columns(4).DataField = (Me.claseCatalogos.prPagosDT.importePagoColumn.ColumnName)

                .Splits(0).DisplayColumns(4).Width = 80
                .Columns(4).Caption = "Importe"
                .Columns(4).NumberFormat = "#,###,#0.00"

                .Splits(0).DisplayColumns(3).Width = 120
                .Columns(3).Caption = "Fecha"
                .Columns(3).NumberFormat = "dd/MMM/yyyy"

            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el grid", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when FillData finds the customer for the given code in the current branch.
    ''' On False no control is touched, so the form keeps showing whatever was there before.
    ''' </summary>
    Private Function traeDatos(ByVal codigoCliente As Integer) As Boolean
        Try
            Dim blnRetorno As Boolean
            If Me.claseCatalogos.FillData(codigoCliente, Me.lClsConfiguracionGeneral.prCodigoSucursal) Then
                With Me.claseCatalogos
                    txtNombreCliente.Value = .prUnRegistro(campo.nombreCliente)
                    ' The Tag keeps the text as loaded; the same pattern is repeated for every
                    ' field below.
                    txtNombreCliente.Tag = txtNombreCliente.Text
                    ' Only the status "A" ticks the Active box; any other value clears it.
                    If .prUnRegistro(campo.estatus) = "A" Then
                        chkActivo.Checked = True
                    Else
                        chkActivo.Checked = False
                    End If
                    chkActivo.Tag = chkActivo.Checked
                    chkActivo.Enabled = True
                    txtDireccion.Value = .prUnRegistro(campo.direccion)
                    txtDireccion.Tag = txtDireccion.Text
                    txtTelefono.Value = .prUnRegistro(campo.telefono)
                    txtTelefono.Tag = txtTelefono.Text
                    ' RFC and postal code are trimmed before display, unlike the other text
                    ' fields.
                    txtRFC.Value = .prUnRegistro(campo.RFC).ToString.Trim
                    txtRFC.Tag = txtRFC.Text
                    txtColonia.Value = .prUnRegistro(campo.colonia)
                    txtColonia.Tag = txtColonia.Text
                    txtCodigoPostal.Value = .prUnRegistro(campo.codigoPostal).ToString.Trim
                    txtCodigoPostal.Tag = txtCodigoPostal.Text
                    txtCiudad.Value = .prUnRegistro(campo.ciudad)
                    txtCiudad.Tag = txtCiudad.Text
                    txtMunicipioDelegacion.Value = .prUnRegistro(campo.municipioDelegacion)
                    txtMunicipioDelegacion.Tag = txtMunicipioDelegacion.Text
                    txtEstado.Value = .prUnRegistro(campo.estadoLugar)
                    txtEstado.Tag = txtEstado.Text
                    txtLimiteCredito.Value = .prInformacionCredito(credito.limiteCredito)
                    txtLimiteCredito.Tag = txtLimiteCredito.Text

                    ' The price level picks one radio button: 1 selects price one, 0 selects
                    ' public price, and any other value, for example 2, selects price two.
                    If .prUnRegistro(campo.estadoPrecio) = 1 Then
                        rdbPrecioUno.Checked = True
                    ElseIf .prUnRegistro(campo.estadoPrecio) = 0 Then
                        rdbPrecioPublico.Checked = True
                    Else
                        rdbPrecioDos.Checked = True
                    End If

                    rdbPrecioUno.Tag = rdbPrecioUno.Checked
                    rdbPrecioDos.Tag = rdbPrecioDos.Checked
                    rdbPrecioPublico.Tag = rdbPrecioPublico.Checked
                    txtCorreoElectronico.Value = .prUnRegistro(campo.correoElectronico)
                    txtCorreoElectronico.Tag = txtCorreoElectronico.Text
                    ' The Tag holds the raw payment-method code from the record. Each known code
                    ' maps to a fixed combo index from 0 to 10. A code outside that list leaves
                    ' SelectedIndex as it was, possibly from the previously loaded customer.
                    cboMetodoPagoFactura.Tag = .prUnRegistro(campo.codigoMetodoPagoFactura)
                    Select Case cboMetodoPagoFactura.Tag
                        Case enuFormasdePago.Efectivo
                            cboMetodoPagoFactura.SelectedIndex = 0
                        Case enuFormasdePago.Que
                            cboMetodoPagoFactura.SelectedIndex = 1
                        Case enuFormasdePago.TDC
                            cboMetodoPagoFactura.SelectedIndex = 2
                        Case enuFormasdePago.Valee
                            cboMetodoPagoFactura.SelectedIndex = 3
                        Case enuFormasdePago.TDD
                            cboMetodoPagoFactura.SelectedIndex = 4
                        Case enuFormasdePago.Transf
                            cboMetodoPagoFactura.SelectedIndex = 5
                        Case enuFormasdePago.Dol
                            cboMetodoPagoFactura.SelectedIndex = 6
                        Case enuFormasdePago.Socio
                            cboMetodoPagoFactura.SelectedIndex = 7
                        Case enuFormasdePago.Otro
                            cboMetodoPagoFactura.SelectedIndex = 8
                        Case enuFormasdePago.RC
                            cboMetodoPagoFactura.SelectedIndex = 9
                        Case enuFormasdePago.VentaCred
                            cboMetodoPagoFactura.SelectedIndex = 10
                    End Select


                    Me.lblNombreCliente.Text = txtNombreCliente.Text
                    ' The credit limit label reuses the text box's displayed text, while the
                    ' balances are formatted here. For example, 1234.5 is shown as "$ 1,234.50".
                    Me.lblLimiteCredito.Text = "$ " + txtLimiteCredito.Text
                    Me.lblSaldo.Text = "$ " + Format(.prInformacionCredito(credito.saldo), "###,##0.00")
                    Me.lblSaldoAFavor.Text = "$ " + Format(.prInformacionCredito(credito.saldoAfavor), "###,##0.00")
                    ' Available credit is worked out by claseCatalogos for the loaded customer's
                    ' code, not read from the credit information. The call is early-bound: Mono's
                    ' late binder takes the format of ToString for an Integer argument.
                    Me.lblDisponible.Text = "$ " + CType(Me.claseCatalogos, ModuloCatalogos.Clientes).creditoDisponible(.prUnRegistro(campo.codigoCliente)).ToString("##,##0.00")
                    ' The three account grids are unbound so that configuraGrid binds them afresh
                    ' to the tables FillData just refilled. configuraGrid also rebinds the
                    ' customer list.
                    Me.grdEstadoCuenta.DataSource = Nothing
                    Me.grdDetalleEstadoCuenta.DataSource = Nothing
                    Me.grdDetalleAbonos.DataSource = Nothing
                    configuraGrid()
                    ' Line items are filtered to the folio of the header row currently selected in
                    ' grdEstadoCuenta. For example, folio 1050 gives the filter folioVenta
                    ' ='1050'. The filter is set only when there are headers, because with none
                    ' there is no current row to read.
                    If Me.claseCatalogos.prVentasCreditoCabDT.Rows.Count > 0 Then
                        Me.claseCatalogos.prVentasCreditoDetDT.DefaultView.RowFilter = "folioVenta ='" + Me.grdEstadoCuenta(Me.grdEstadoCuenta.Row, colEdoCab.folioVenta).ToString() + "'"
                    End If

                    ' Applying credit in favor requires both an outstanding balance and credit in
                    ' favor. A balance of 500 with 0 in favor leaves the button disabled.
                    If .prInformacionCredito(credito.saldo) > 0 AndAlso .prInformacionCredito(credito.saldoAfavor) > 0 Then
                        Me.btnAplicarSaldoAFavor.Enabled = True

                    Else
                        Me.btnAplicarSaldoAFavor.Enabled = False
                    End If

                    blnRetorno = True
                End With
            Else
                blnRetorno = False
            End If

            ' The flag is the inverse of the result: False after a successful load, True when the
            ' customer was not found.
            Me.lComponentesInicializados = Not blnRetorno

            Return blnRetorno

        Catch ex As Exception
            Throw New Exception("Error al tratar de traer los datos", ex)
        End Try
    End Function

    ''' <summary>
    ''' The parameterless overload limits the check to the controls inside the detail panel by
    ''' passing that collection to the overload that takes controls.
    ''' </summary>
    Private Overloads Function cambios() As Boolean
        Try
            Return cambios(Me.pnlDetalleCatalogo.Controls)
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns False after showing a message, either 38 when required data is missing or 8 when the
    ''' name belongs to another customer. Returns True otherwise.
    ''' </summary>
    Private Function validaDatos() As Boolean
        Try
            Dim clsClientes As New ModuloCatalogos.Clientes(Me.lcnConexion)

            If validaDatosObligatorios() = False Then
                mostrarMensaje(38)
                Return False
            End If
            clsClientes = New ModuloCatalogos.Clientes(Me.lcnConexion)
            ' The name is looked up trimmed, within the current branch, using a separate Clientes
            ' instance so the customer loaded in claseCatalogos stays intact.
            If clsClientes.FillDataPorNombre(txtNombreCliente.Text.Trim.ToString, Me.lClsConfiguracionGeneral.prCodigoSucursal) Then

                ' When no customer is loaded, as when adding a new one, any existing customer with
                ' this name counts as a duplicate.
                If Me.claseCatalogos.hayDatos = False Then
                    mostrarMensaje(8)
                    txtNombreCliente.Focus()
                    Return False
                End If

                If Me.claseCatalogos.hayDatos = True Then
                    ' When editing, a match is accepted only if it is the loaded customer itself,
                    ' so keeping a customer's own name passes.
                    If Me.claseCatalogos.prUnRegistro(campo.codigoCliente) <> clsClientes.prUnRegistro(campo.codigoCliente) Then
                        mostrarMensaje(8)
                        txtNombreCliente.Focus()
                        Return False
                    End If
                End If
            End If

            ' Reached when no customer has this name, or when the only match is the customer being
            ' edited.
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar los datos", ex)
        End Try
    End Function

End Class
