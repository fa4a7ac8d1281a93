' Grid column indexes and event handlers for the provider catalog form's side panels: cancelling a
' payment, picking credit notes and cash withdrawals to apply to a payment, and registering a
' credit note from bonuses. The notes and withdrawals panels share one pattern. Opening a panel
' copies its table into a temp table and disables pnlCapturaAbonos. OK recalculates the remaining
' amount and discards the copy. Cancel writes the copied aplicar flags back by row position.
' Handlers that rebuild the form call limpiarControles, limpiar and traeDatos with the provider
' code in that order, then show a panel.
Imports ModuloCatalogos
Partial Public Class catFrmABCdeProveedores
    Inherits cnfFrmBaseCatalogos


    ''' <summary>
    ''' Column indexes of the provider list grid, in grid order: 0 code, 1 name, 2 status.
    ''' </summary>
    Private Enum col As Integer
        codigoProveedor
        nombreProveedor
        estatus
    End Enum

    ''' <summary>
    ''' Column indexes of the account statement header grid; the order must match the grid's column
    ''' order, because each member's value is its position.
    ''' </summary>
    Private Enum ColEdoCab
        folioCompra
        codigoSucursal
        codigoProveedor
        documento
        fechaCompra
        importe
        abonos
        saldo
    End Enum


    ''' <summary>
    ''' Column indexes of the credit purchases grid; pago sits where ColEdoCab has abonos, so both
    ''' enums give index 6 to that column.
    ''' </summary>
    Private Enum colCompCred
        folioCompra
        codigoSucursal
        codigoProveedor
        documento
        fechaCompra
        importe
        pago
        saldo
    End Enum

    ''' <summary>
    ''' Column indexes of grdDetalleAbonos; btnCancelarPago_Click reads folioPago (0), importePago
    ''' (3) and fechaPago (4) from the selected row.
    ''' </summary>
    Private Enum colAbonos
        folioPago
        codigoSucursal
        codigoProveedor
        importePago
        fechaPago
        cancelado
        fechaCancelacion
    End Enum


    ''' <summary>
    ''' Column indexes of the statement detail grid, one row per product of a purchase.
    ''' </summary>
    Private Enum colEdoDet
        folioCompra
        codigoSucursal
        codigoProducto
        codigoRelacionado
        descripcionProducto
        cantidadCompra
        precio
        importe
    End Enum

    ''' <summary>
    ''' Column indexes of grdNotasCredito; aplicar (4) is the checkbox column the focus handlers
    ''' move to.
    ''' </summary>
    Private Enum colNotasCredito
        codigoProveedor
        folioNota
        fechaNota
        importe
        aplicar
    End Enum

    ''' <summary>
    ''' Column indexes of grdRetirosCaja; aplicar (4) is the only column
    ''' grdRetirosCaja_BeforeColEdit lets the user edit.
    ''' </summary>
    Private Enum colMovCaja
        folioMovimientoCaja
        codigoSucursal
        observaciones
        importe
        aplicar
    End Enum

    ''' <summary>
    ''' Cancels the payment selected in grdDetalleAbonos for the current provider. Only payments
    ''' dated today pass; others show message 5 and stop. After message 21 returns Yes, cancelarPago
    ''' gets the folio, branch, provider code, amount and the logged user's ciphered ID. On success
    ''' the form is rebuilt and the payments panel shown again.
    ''' </summary>
    Private Sub btnCancelarPago_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarPago.Click
        Try
            Dim _Proveedores As Proveedores = CType(claseCatalogos, Proveedores)
            Dim _unRegistro As Integer
            If _Proveedores.hayDatos() Then
                ' Compares dates only, so a payment made at 09:00 today passes even when the check
                ' runs at 18:00.
                If CDate(grdDetalleAbonos.Item(grdDetalleAbonos.Row, colAbonos.fechaPago)).Date <> Today.Date Then
                    Me.mostrarMensaje(5)
                    Exit Sub
                End If
                Dim _Result As MsgBoxResult = Me.mostrarMensaje(21)

                If _Result = MsgBoxResult.Yes Then
                    ' The provider code is read before limpiar runs, because traeDatos needs it to
                    ' reload the same provider.
                    _unRegistro = _Proveedores.prUnRegistro(Proveedores.campo.codigoProveedor)
                    If _Proveedores.cancelarPago(True, grdDetalleAbonos.Item(grdDetalleAbonos.Row, colAbonos.folioPago), lClsConfiguracionGeneral.prCodigoSucursal, _unRegistro, grdDetalleAbonos.Item(grdDetalleAbonos.Row, colAbonos.importePago), lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado) Then
                        Me.mostrarMensaje(10)

                        Me.limpiarControles(Me.Controls)
                        Me.limpiar()
                        Me.traeDatos(_unRegistro)

                        Me.mostrarPanelDetalleAbonos()

                    End If
                End If
            End If
            _Proveedores = Nothing
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub catFrmABCdeProveedores_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs)
        Try
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnNotasCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotasCredito.Click
        Try
            ' Copies the credit notes table so btnNotasCreditoCancel_Click can restore the aplicar
            ' flags the user had before opening the panel.
            ldtNotasCreditoTemp = CType(CType(claseCatalogos, Proveedores).prNotasCreditoDT, ProveedoresDS.NotasCreditoDTDataTable).Copy
            pnlCapturaAbonos.Visible = True
            ' The payment capture panel stays visible but disabled while the notes panel sits on
            ' top of it.
            pnlCapturaAbonos.Enabled = False
            CerrarPantallaEsc = False

            pnlNotasCredito.Visible = True
            pnlNotasCredito.BringToFront()

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnNotasCreditoOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotasCreditoOK.Click
        Try
            ' Recalculates the remaining amount from the flags as they are now; the snapshot is
            ' then no longer needed, so it is cleared.
            calcularImporteRestante()

            ldtNotasCreditoTemp.Rows.Clear()
            pnlNotasCredito.Visible = False
            pnlCapturaAbonos.Enabled = True
            CerrarPantallaEsc = False
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            Imprimir()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds ldtMovimientosCaja from today's cash movements for the branch and keeps the aplicar
    ''' flag of any movement already checked. Matching uses folioMovimientoCaja. For example, if F1
    ''' was checked and today's query returns F1 and F2, F1 stays checked and F2 starts unchecked. A
    ''' folio no longer returned by the query drops out of the list. A fresh copy is then taken for
    ''' Cancel.
    ''' </summary>
    Private Sub btnRetirosCaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetirosCaja.Click
        Try
            Dim _Row As Integer
            Dim _RowSel As ModuloCatalogos.ProveedoresDS.ListadoMovimientosCajaDTRow()
            Dim ldtMovimientosDelDia As New ProveedoresDS.ListadoMovimientosCajaDTDataTable

            ' Commits pending edits before the copy, so the copy holds the current checkbox
            ' values.
            ldtMovimientosCaja.AcceptChanges()

            ldtMovimientosCajaTemp = New ProveedoresDS.ListadoMovimientosCajaDTDataTable

            ldtMovimientosCajaTemp = ldtMovimientosCaja.Copy

            ldtMovimientosCajaTemp.AcceptChanges()

            CType(claseCatalogos, Proveedores).consultaMovimientosCajaDelDia(lClsConfiguracionGeneral.prCodigoSucursal, ldtMovimientosDelDia)

            ' Opens the column for writing so myRow.aplicar can be assigned inside the loop.
            ldtMovimientosDelDia.aplicarColumn.ReadOnly = False
            ldtMovimientosCaja.Rows.Clear()

            For _Row = 0 To ldtMovimientosDelDia.Rows.Count - 1

                Dim myRow As ModuloCatalogos.ProveedoresDS.ListadoMovimientosCajaDTRow = ldtMovimientosDelDia(_Row)

                _RowSel = ldtMovimientosCajaTemp.Select("folioMovimientoCaja='" & myRow.folioMovimientoCaja & "'")

                If _RowSel.Length > 0 Then
                    If _RowSel(0).aplicar Then
                        myRow.aplicar = True
                    End If
                End If


                ' Adds a new row from the fetched values rather than moving myRow, which belongs
                ' to ldtMovimientosDelDia.
                ldtMovimientosCaja.AddListadoMovimientosCajaDTRow(myRow.folioMovimientoCaja, myRow.codigoSucursal, _
                                                                                     myRow.observaciones, myRow.importe, myRow.aplicar)


            Next

            ldtMovimientosCaja.AcceptChanges()

            ldtMovimientosCajaTemp.Clear()
            ldtMovimientosCajaTemp.AcceptChanges()

            ' This second copy is the snapshot Cancel restores from; it matches the rebuilt list
            ' row for row.
            ldtMovimientosCajaTemp = CType(ldtMovimientosCaja.Copy, ProveedoresDS.ListadoMovimientosCajaDTDataTable)

            ldtMovimientosCaja.aplicarColumn.ReadOnly = False
            CerrarPantallaEsc = False
            pnlCapturaAbonos.Visible = True
            pnlCapturaAbonos.Enabled = False

            pnlRetirosCaja.Visible = True
            pnlRetirosCaja.BringToFront()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Confirms the checked withdrawals: recalculates the remaining amount, drops the snapshot and
    ''' hands focus back to the capture panel.
    ''' </summary>
    Private Sub btnRetirosCajaOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetirosCajaOK.Click
        Try
            calcularImporteRestante()
            ldtMovimientosCajaTemp.Clear()
            ldtMovimientosCajaTemp.AcceptChanges()
            pnlRetirosCaja.Visible = False
            pnlCapturaAbonos.Enabled = True
            CerrarPantallaEsc = False
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restores each row's aplicar flag from the snapshot row at the same position. The nested
    ''' loops pair only equal indexes, so with 3 rows and 3 snapshot rows, row i gets snapshot row
    ''' i. Rows past the shorter table's count are left unchanged. This relies on the snapshot
    ''' keeping the row order from when the panel opened.
    ''' </summary>
    Private Sub btnRetirosCajaCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetirosCajaCancelar.Click
        Try
            Dim i1, i2 As Integer
            For i1 = 0 To ldtMovimientosCaja.Rows.Count - 1
                For i2 = 0 To ldtMovimientosCajaTemp.Rows.Count - 1
                    If i1 = i2 Then
                        ldtMovimientosCaja(i1).aplicar = ldtMovimientosCajaTemp(i2).aplicar
                    End If
                Next

            Next


            ldtMovimientosCaja.AcceptChanges()
            ldtMovimientosCajaTemp.Clear()
            ldtMovimientosCajaTemp.AcceptChanges()
            pnlCapturaAbonos.Enabled = True
            pnlRetirosCaja.Visible = False
            CerrarPantallaEsc = False
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Allows editing only in the aplicar checkbox column; every other column of the withdrawals
    ''' grid is read-only to the user.
    ''' </summary>
    Private Sub grdRetirosCaja_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdRetirosCaja.BeforeColEdit
        Try
            Select Case e.ColIndex
                Case colMovCaja.aplicar
                    e.Cancel = False
                Case Else
                    e.Cancel = True
            End Select
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Same positional restore as the withdrawals Cancel, applied to the provider's credit notes
    ''' table using the copy taken when the panel opened.
    ''' </summary>
    Private Sub btnNotasCreditoCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotasCreditoCancelar.Click
        Try
            Dim i1, i2 As Integer
            For i1 = 0 To CType(claseCatalogos, Proveedores).prNotasCreditoDT.Rows.Count - 1
                For i2 = 0 To ldtNotasCreditoTemp.Rows.Count - 1
                    If i1 = i2 Then
                        CType(claseCatalogos, Proveedores).prNotasCreditoDT(i1).aplicar = ldtNotasCreditoTemp(i2).aplicar
                    End If
                Next

            Next

            ldtNotasCreditoTemp.Rows.Clear()
            pnlCapturaAbonos.Enabled = True
            pnlNotasCredito.Visible = False
            CerrarPantallaEsc = False
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' On show, focus moves to the notes grid's aplicar column. On hide, focus returns to the
    ''' amount box with its text selected, so the user can retype it directly.
    ''' </summary>
    Private Sub pnlNotasCredito_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlNotasCredito.VisibleChanged
        Try
            If DirectCast(sender, Panel).Visible Then
                grdNotasCredito.Focus()
                grdNotasCredito.Col = colNotasCredito.aplicar
            Else
                txtImporteAbonar.Focus()
                txtImporteAbonar.SelectAll()
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' On hide, focus goes to the credit notes button rather than the amount box.
    ''' </summary>
    Private Sub pnlRetirosCaja_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlRetirosCaja.VisibleChanged
        Try
            If DirectCast(sender, Panel).Visible Then
                grdRetirosCaja.Focus()
                grdRetirosCaja.Col = colMovCaja.aplicar
            Else
                btnNotasCredito.Focus()
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdNotasCredito_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdNotasCredito.GotFocus
        Try
            grdNotasCredito.Col = colNotasCredito.aplicar
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub grdRetirosCaja_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdRetirosCaja.GotFocus
        Try
            ' colNotasCredito.aplicar and colMovCaja.aplicar are both 4, so this selects the
            ' withdrawals grid's aplicar column.
            grdRetirosCaja.Col = colNotasCredito.aplicar
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles Escape on the credit notes panel's buttons and grid by setting CerrarPantallaEsc to
    ''' False, as the panel handlers do when they open or close.
    ''' </summary>
    Private Sub panelNotasDeCredito_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles btnNotasCreditoOK.KeyDown, btnNotasCreditoCancelar.KeyDown, grdNotasCredito.KeyDown
        Try
            Select Case e.KeyCode

                Case Keys.Escape
                    CerrarPantallaEsc = False
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fires on both visibility and enabled changes, because the panel can become usable through
    ''' either one. The grid gets focus, on row 0, only when both are true.
    ''' </summary>
    Private Sub pnlEstadoCuenta_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlEstadoCuenta.VisibleChanged, pnlEstadoCuenta.EnabledChanged
        Try
            If pnlEstadoCuenta.Visible And pnlEstadoCuenta.Enabled Then
                grdEstadoCuenta.Focus()
                grdEstadoCuenta.Row = 0
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' When lComponentesInicializados is True, this only runs Buscar and, if it succeeds, opens the
    ''' credit note panel. Otherwise it saves pending changes first. It continues when the save
    ''' succeeded and the answer was Yes, or the save did not happen and the answer was No or no
    ''' prompt was shown (None). It then reloads the provider and opens the credit note registration
    ''' panel.
    ''' </summary>
    Private Sub btnRegNotasCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegNotasCredito.Click
        Try

            Dim _unRegistro As Integer
            Dim _Result As Boolean
            Dim respuesta As DialogResult

            If Not lComponentesInicializados Then
                _unRegistro = CType(claseCatalogos, Proveedores).prUnRegistro(Proveedores.campo.codigoProveedor)
            Else
                If Me.Buscar Then
                    Me.mostrarPanelRegNotasCredito(True)
                End If
                Exit Sub
            End If

            _Result = Me.Guardar(respuesta)

            ' VB's And binds tighter than Or, so the first clause groups as (_Result And Yes) even
            ' without parentheses.
            If _Result And respuesta = Windows.Forms.DialogResult.Yes _
                    Or (Not _Result And respuesta = Windows.Forms.DialogResult.No) _
                    Or (Not _Result And respuesta = Windows.Forms.DialogResult.None) Then

                Me.limpiarControles(Me.Controls)
                Me.limpiar()
                Me.traeDatos(_unRegistro)
                Me.mostrarPanelRegNotasCredito(True)
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try


    End Sub

    ''' <summary>
    ''' Opens the bonus search dialog modally with the provider code. The dialog fills the empty
    ''' table passed to it. Only bonuses whose folio is not already in ldtBonificacionesListadoCab
    ''' are imported, so choosing the same bonus twice adds it once. When lComponentesInicializados
    ''' is True no dialog opens, the table stays empty, and only the recalculation runs.
    ''' </summary>
    Private Sub btnRegNCSeleccionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegNCSeleccionar.Click
        Try
            Dim _Instanciador As New Instanciador
            Dim ldtbonificacionesscumplidas As New ModuloCatalogos.ProveedoresDS.ListadoBonificacionesCabDTDataTable
            Dim _unRegistro As Integer
            If Not lComponentesInicializados Then
                _unRegistro = CType(claseCatalogos, Proveedores).prUnRegistro(Proveedores.campo.codigoProveedor)
                Dim _catFrmABCdeProveedoresBonificacionesBuscar As New catFrmABCdeProveedoresBonificacionesBuscar(lcnConexion, lClsConfiguracionGeneral, _
                                                                                           _unRegistro, ldtbonificacionesscumplidas)
                _catFrmABCdeProveedoresBonificacionesBuscar.ShowInTaskbar = False
                _catFrmABCdeProveedoresBonificacionesBuscar.ShowDialog(Me.ParentForm)
            End If
            For i As Integer = 0 To ldtbonificacionesscumplidas.Rows.Count - 1
                Dim myrow As ModuloCatalogos.ProveedoresDS.ListadoBonificacionesCabDTRow = ldtbonificacionesscumplidas(i)
                If (ldtBonificacionesListadoCab.Select("folio='" & myrow.folio & "'").Length = 0) Then
                    ldtBonificacionesListadoCab.ImportRow(ldtbonificacionesscumplidas(i))
                End If


            Next
            calcularBonificaciones()

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnRegNCOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegNCOK.Click
        Try
            Dim respuesta As DialogResult
            ' The result and answer of GuardarNotaCredito are not checked here; the panel stays as
            ' it is afterwards.
            GuardarNotaCredito(respuesta)

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel still goes through GuardarNotaCredito, using the same Yes/No/None rule as
    ''' btnRegNotasCredito_Click. If the rule passes, the form is rebuilt and the account statement
    ''' shown. Otherwise the user stays on the panel.
    ''' </summary>
    Private Sub btnRegNCCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegNCCancel.Click
        Try
            Dim _Result As Boolean
            Dim _unRegistro As Integer
            Dim respuesta As DialogResult

            _unRegistro = CType(claseCatalogos, Proveedores).prUnRegistro(Proveedores.campo.codigoProveedor)
            _Result = Me.GuardarNotaCredito(respuesta)

            If _Result And respuesta = Windows.Forms.DialogResult.Yes _
                    Or (Not _Result And respuesta = Windows.Forms.DialogResult.No) _
                    Or (Not _Result And respuesta = Windows.Forms.DialogResult.None) Then

                Me.limpiarControles(Me.Controls)
                Me.limpiar()
                Me.traeDatos(_unRegistro)
                Me.mostrarPanelEstadoDeCuenta()
            Else
                CerrarPantallaEsc = False
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFolioNota_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFolioNota.KeyPress
        Try
            ' CampoAlfanumerico filters the key first; a typed space is then replaced as well, so
            ' folios cannot contain spaces.
            lClsBase.CampoAlfanumerico(e.KeyChar)
            If e.KeyChar = " " Then
                e.KeyChar = ""
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any change to total, IVA or subtotal recalculates the bonus figures at once.
    ''' </summary>
    Private Sub txtTotales_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTotal.TextChanged, txtIVA.TextChanged, txtSubTotal.TextChanged
        Try
            calcularBonificaciones()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A box left empty is set to 0.0, so the recalculation triggered by the value change does not
    ''' work on blank text.
    ''' </summary>
    Private Sub txtSustituyeVacios_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotal.Leave, txtIVA.Leave, txtSubTotal.Leave
        Try
            If CType(sender, C1.Win.C1Input.C1TextBox).Text = "" Then
                CType(sender, C1.Win.C1Input.C1TextBox).Value = 0.0
            End If
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub
End Class
