' Drives an inventory-count form with two panels: a setup panel where the count type (total,
' selective or pending) and, for selective, a criterion are chosen, and a capture panel with the
' movements grid. btnContinuar validates the chosen criterion, creates or reuses a listing through
' Guardar, loads the listings and switches to the capture panel. Esc on the capture panel reverses
' that path after calling ActualizaListadosEsc. lBotonSeleccionado holds the name of the current
' criterion button; the criterion click handlers set it, and F6 cycling and btnContinuar read it.
' Rows of ldtListadoDet are added by agregarProducto for products that have an expiry date, and
' eliminarProducto removes a row only when its lCagregado cell is True.
Option Strict Off
Option Explicit On
Imports ModuloInventarios
Imports ModuloCatalogos

Partial Public Class invFrmTomaInventario
    Inherits cnfFrmBase


    ''' <summary>
    ''' Adds a second detail row for a product already in the listing, so a product with an expiry
    ''' date can carry more than one lot. Every path that does not add the row ends by deleting the
    ''' current grid row and moving to the code column of the next row.
    ''' </summary>
    Private Sub agregarProducto(ByVal codigoRelacionado As String)
        Try

            Dim lclsProductos As New Productos(lcnConexion)

            Dim ldtUltimoCosto As New ProductosDS.ProductosCodigosDTDataTable
            ' An empty code skips the lookup and goes straight to deleting the grid row.
            If codigoRelacionado <> "" Then
                ' Resolves the typed code into ldtUltimoCosto; the first row's codigoProducto and
                ' codigoRelacionado are used from here on.
                lclsProductos.FillDataProductosCodigos(codigoRelacionado, ldtUltimoCosto)

                ' Both a match in the code table and a successful fillData of the product are
                ' needed; otherwise numbered message 40 is shown.
                If ldtUltimoCosto.Rows.Count > 0 AndAlso lclsProductos.fillData(ldtUltimoCosto(0).codigoProducto) Then
                    Dim codProducto As String = ldtUltimoCosto(0).codigoRelacionado

                    ' Single quotes are doubled so a code such as O'B stays a valid
                    ' DataTable.Select filter ('O''B').
                    Dim lrow As InventarioSelectivoDS.invListadosInventarioDetDTRow() = ldtListadoDet.Select("codigoRelacionado='" & codProducto.Replace("'", "''") & "'")
                    If lrow.Length > 0 Then
                        ' Only products whose caducidad field is set may get an extra row.
                        If lclsProductos.prUnRegistro(Productos.campo.caducidad) Then
                            ' Folio, product code, description, average cost and expiry are copied
                            ' from the first matching row; quantities start at zero and the last
                            ' argument is True.
                            ldtListadoDet.AddinvListadosInventarioDetDTRow(lrow(0).folioListado, lrow(0).codigoProducto, 0, codProducto, lrow(0).descripcionProducto, lrow(0).costoPromedio, 0, 0, 1, 0, "", 1, 0, "", "", 0, "", "", lrow(0).caducidad, True)

                            ' On success the cursor goes to the lot number column and the method
                            ' returns early, which skips the grid row deletion below.
                            grdMovimientos.Col = lCnumeroLote
                            grdMovimientos.Focus()
                            Exit Sub

                        Else
                            mostrarMensaje("El producto proporcionado no es caducable", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End If
                    Else
                        mostrarMensaje("El código de producto proporcionado no existe en el listado actual", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    End If
                Else
                    mostrarMensaje(40)
                End If
            End If
            ' Reached by the empty code and by every rejection path, so the row typed into the
            ' grid is dropped.
            grdMovimientos.Delete()

            grdMovimientos.Focus()
            grdMovimientos.Col = lCcodigoRelacionado
            grdMovimientos.Row += 1

        Catch ex As Exception
            Throw New Exception("Error la tratar de agregar un registro", ex)
        End Try

    End Sub

    ''' <summary>
    ''' A True result tells KeyDown the Delete key was handled; False makes KeyDown fall back to
    ''' btnF6EliminarListado_Click.
    ''' </summary>
    Private Function eliminarProducto() As Boolean
        Try
            With grdMovimientos
                ' While a cell is being edited or a filter is active, Delete belongs to the grid,
                ' so True is returned and the fallback does not run.
                If .EditActive Or .FilterActive Then
                    Return True
                End If

                If .Focused Or ActiveControl.Name = .Name Then
                    ' A row index at or past the table's row count has no backing data row, so
                    ' nothing is deleted here.
                    If .Row >= ldtListadoDet.Rows.Count Then
                        Return False
                    Else
                        ' Only rows whose lCagregado cell is True can be removed; a DBNull or
                        ' False cell returns False and leads to the fallback.
                        If Not IsDBNull(.Item(.Row, lCagregado)) AndAlso .Item(.Row, lCagregado) = True Then
                            .Delete()
                            ' AcceptChanges takes the deleted row out of the table instead of
                            ' leaving it in the Deleted state, and Calculos is called afterwards.
                            ldtListadoDet.AcceptChanges()
                            Me.Calculos()
                            Return True
                        End If
                        Return False
                    End If
                End If
                Return False
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de eliminar un producto", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the product/lot pair appears at least twice in ldtListadoDet. The row
    ''' being checked is one of those matches, so a count of one alone is not a duplicate.
    ''' </summary>
    Private Function verificaLotesRepetidos(ByVal codigoProducto As Integer, ByVal numeroLote As String, ByVal renglon As Int16) As Boolean
        Try
            Dim lcantRows As Integer = 0
            For li As Integer = 0 To ldtListadoDet.Rows.Count - 1
                With ldtListadoDet.Item(li)
                    If .codigoProducto = codigoProducto And .numeroLote = numeroLote Then
                        lcantRows += 1
                        ' Example: rows (5,"A"), (5,"B"), (5,"A") reach a count of 2 at the third
                        ' row and return True at once.
                        If lcantRows >= 2 Then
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

#Region "Eventos"

    Private Sub invFrmTomaInventario_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Errors are shown but e.Cancel is never set, so the form still closes.
            ActualizaListadosEsc()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Key handling depends on which panel is visible. The two branches are joined by ElseIf, so
    ''' when Esc switches panels within the same key press, the other panel's keys are not also run.
    ''' </summary>
    Private Sub invFrmTomaInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If pnlListadoInventario.Visible Then

                ' Esc (key code 27) on the setup panel closes and disposes the form.
                If e.KeyCode = 27 Then
                    Me.Close()
                    Me.Dispose()
                End If
                ' F5 cycles the count type: total goes to selective (with price range and rb10
                ' preselected), selective goes to pending if that option is enabled and otherwise
                ' to total, and anything else goes to total.
                If e.KeyCode = Keys.F5 Then
                    If rbInventarioTotal.Checked Then
                        rbInventarioSelectivo.Checked = True
                        btnRangoPrecios.Focus()
                        btnRangoPrecios_Click(btnRangoPrecios, e)
                        lBotonSeleccionado = btnRangoPrecios.Name
                        rb10.Checked = True
                    ElseIf rbInventarioSelectivo.Checked Then
                        If rbInventarioPendiente.Enabled Then
                            rbInventarioPendiente.Checked = True
                        Else
                            rbInventarioTotal.Checked = True
                        End If
                    Else
                        rbInventarioTotal.Checked = True
                    End If
                ElseIf e.KeyCode = Keys.F6 Then
                    ' F6 cycles the selective criterion: price range, then best sellers, then
                    ' department, then price range. Each step calls the button's click handler
                    ' with that button as sender, so lBotonSeleccionado stays in step.
                    If rbInventarioSelectivo.Checked Then

                        If lBotonSeleccionado = btnRangoPrecios.Name Then
                            btnMasVendidos.Focus()
                            btnMasVendidos_Click(btnMasVendidos, e)
                            lBotonSeleccionado = btnMasVendidos.Name
                        ElseIf lBotonSeleccionado = btnMasVendidos.Name Then
                            btnF5Integrar.Focus()
                            btnDepartamento_Click(btnDepartamento, e)
                            lBotonSeleccionado = btnDepartamento.Name
                        ElseIf lBotonSeleccionado = btnDepartamento.Name Then
                            btnRangoPrecios.Focus()
                            btnRangoPrecios_Click(btnRangoPrecios, e)
                            lBotonSeleccionado = btnRangoPrecios.Name
                        End If
                    End If
                ElseIf e.KeyCode = Keys.F7 Then
                    ' F7 cycles the quantity option through rb10, rb20, rb50, rbTodos and back to
                    ' rb10.
                    If rbInventarioSelectivo.Checked Then
                        If rb10.Checked Then
                            rb20.Checked = True
                        ElseIf rb20.Checked Then
                            rb50.Checked = True
                        ElseIf rb50.Checked Then
                            rbTodos.Checked = True
                        ElseIf rbTodos.Checked Then
                            rb10.Checked = True
                        End If
                    End If

                ElseIf e.KeyCode = Keys.F8 Then

                ElseIf e.KeyCode = Keys.F12 Then
                    btnContinuar_Click(sender, e)

                End If

            ElseIf pnlCaptura.Visible Then
                If e.KeyCode = 27 Then

                    ' While a grid cell is being edited, Esc is left to the grid, so the panel is
                    ' not closed.
                    If grdMovimientos.EditActive = True Then
                        Exit Sub
                    End If
                    ' The flag is cleared before ActualizaListadosEsc runs.
                    Me.CerrarPantallaEsc = False
                    ActualizaListadosEsc()

                    pnlCaptura.Visible = False

                    pnlListadoInventario.Visible = True
                    Nuevo()

                    ' The query result with mode 3 decides whether the pending option can be
                    ' chosen; an empty result disables it.
                    lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, Date.Now, Date.Now, Date.Now.Year, 3, Me.InventarioSelectivoDS1)
                    If Me.InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count <= 0 Then
                        rbInventarioPendiente.Enabled = False
                    Else
                        rbInventarioPendiente.Enabled = True
                    End If

                End If
                If e.KeyCode = Keys.F8 Then
                    btnF8Ajustar_Click(sender, e)
                ElseIf e.KeyCode = Keys.Delete Then
                    ' Delete first tries to remove a flagged grid row and only goes to the listing
                    ' handler when eliminarProducto returns False.
                    If Not eliminarProducto() Then
                        btnF6EliminarListado_Click(sender, e)
                    End If
                ElseIf e.KeyCode = Keys.F3 Then
                    btnF3Movimientos_Click(sender, e)
                ElseIf e.KeyCode = Keys.F4 Then
                    btnF4Incidencias_Click(sender, e)
                ElseIf e.KeyCode = Keys.F5 Then
                    btnF5Integrar_Click(sender, e)
                ElseIf e.KeyCode = Keys.F6 Then
                    btnF6Listados_Click(sender, e)
                ElseIf e.KeyCode = Keys.F12 Then
                    btnF12Guardar_Click(sender, e)
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub invFrmTomaInventario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Load errors are shown, and the form still opens even if Nuevo fails.
            Nuevo()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub
#End Region

    Private Sub pnlListadoInventario_Click(sender As Object, e As EventArgs) Handles pnlListadoInventario.Click

    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck. lTotal is False whenever pending or selective is checked,
    ''' and checking selective makes price range the active criterion.
    ''' </summary>
    Private Sub rbInventarioSelectivo_CheckedChanged(sender As Object, e As EventArgs) Handles rbInventarioSelectivo.CheckedChanged
        Try
            RadioButtonJanusChecked(sender)
            ' The criteria group can be used only while selective is checked.
            gpoInventarioSelectivo.Enabled = IIf(rbInventarioSelectivo.Checked, True, False)
            If rbInventarioPendiente.Checked Or rbInventarioSelectivo.Checked Then
                lTotal = False
            Else
                lTotal = True
            End If
            If rbInventarioSelectivo.Checked Then
                btnRangoPrecios_Click(btnRangoPrecios, e)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' sender.checked is resolved late-bound, which works because Option Strict is Off. When total
    ''' becomes checked, the criteria display is reset to price range with rb10, which leaves F5 and
    ''' btnContinuar in a known state.
    ''' </summary>
    Private Sub rbInventarioTotal_CheckedChanged(sender As Object, e As EventArgs) Handles rbInventarioTotal.CheckedChanged
        Try
            RadioButtonJanusChecked(sender)
            gpoInventarioSelectivo.Enabled = IIf(rbInventarioSelectivo.Checked, True, False)
            If sender.checked Then
                btnMasVendidos.Font = New Font("Arial", 10)
                btnDepartamento.Font = New Font("Arial", 10)
                btnDepartamento.Font = New Font("Arial", 10)
                btnDepartamento.ForeColor = Color.Black
                btnMasVendidos.Font = New Font("Arial", 10)
                btnMasVendidos.ForeColor = Color.Black
                btnRangoPrecios.Font = New Font("Arial", 14)
                btnRangoPrecios.ForeColor = Color.Black
                gpoDepartamento.Visible = False
                gpoRangoFechas.Visible = False
                gpoRangoPrecios.Visible = True
                lBotonSeleccionado = btnRangoPrecios.Name
                rb10.Checked = True
                lTotal = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The three criterion handlers share one pattern: the chosen button is shown at size 14 and
    ''' the others at size 10, only its group is shown, and sender's name is stored in
    ''' lBotonSeleccionado for btnContinuar. This one also refills the department combo on every
    ''' click.
    ''' </summary>
    Private Sub btnDepartamento_Click(sender As Object, e As EventArgs) Handles btnDepartamento.Click
        Try
            btnDepartamento.Font = New Font("Arial", 14)
            btnDepartamento.ForeColor = Color.Black
            btnMasVendidos.Font = New Font("Arial", 10)
            btnMasVendidos.ForeColor = Color.Black
            btnRangoPrecios.Font = New Font("Arial", 10)
            btnRangoPrecios.ForeColor = Color.Black
            gpoDepartamento.Visible = True
            gpoRangoFechas.Visible = False
            gpoRangoPrecios.Visible = False
            lBotonSeleccionado = sender.name
            llenaCombo()
            cboDepartamento.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The best-sellers criterion uses the date range group, so focus goes to the start date.
    ''' </summary>
    Private Sub btnMasVendidos_Click(sender As Object, e As EventArgs) Handles btnMasVendidos.Click
        Try
            btnDepartamento.Font = New Font("Arial", 10)
            btnDepartamento.ForeColor = Color.Black
            btnMasVendidos.Font = New Font("Arial", 14)
            btnMasVendidos.ForeColor = Color.Black
            btnRangoPrecios.Font = New Font("Arial", 10)
            btnRangoPrecios.ForeColor = Color.Black
            gpoDepartamento.Visible = False
            gpoRangoFechas.Visible = True
            gpoRangoPrecios.Visible = False
            lBotonSeleccionado = sender.name
            dtpInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRangoPrecios_Click(sender As Object, e As EventArgs) Handles btnRangoPrecios.Click
        Try
            btnDepartamento.Font = New Font("Arial", 10)
            btnDepartamento.ForeColor = Color.Black
            btnMasVendidos.Font = New Font("Arial", 10)
            btnMasVendidos.ForeColor = Color.Black
            btnRangoPrecios.Font = New Font("Arial", 14)
            btnRangoPrecios.ForeColor = Color.Black
            gpoDepartamento.Visible = False
            gpoRangoFechas.Visible = False
            gpoRangoPrecios.Visible = True
            lBotonSeleccionado = sender.name
            txtPrecioInicio.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Validates the selective criterion, decides whether a listing must be created, then either
    ''' opens the capture panel or resets the setup panel. Any exception rolls back the connection's
    ''' transaction before the error is shown, including one thrown from inside Guardar.
    ''' </summary>
    Private Sub btnContinuar_Click(sender As Object, e As EventArgs) Handles btnContinuar.Click
        Try
            Dim lexito As Boolean = False
            If rbInventarioSelectivo.Checked Then
                ' Only the criterion named in lBotonSeleccionado is checked; the other groups'
                ' values are ignored.
                Select Case lBotonSeleccionado
                    Case btnRangoPrecios.Name

                        ' If either price is blank, message 91 is shown and both fields are
                        ' cleared. With Option Strict Off, the comparison on the next branch is
                        ' late-bound on the two Value objects.
                        If txtPrecioInicio.Value.ToString().Trim().Length = 0 Or txtPrecioFin.Value.ToString().Trim.Length = 0 Then
                            mostrarMensaje(91)
                            txtPrecioInicio.Value = ""
                            txtPrecioFin.Value = ""
                            txtPrecioInicio.Focus()
                            Exit Sub
                        ElseIf txtPrecioInicio.Value > txtPrecioFin.Value Then
                            mostrarMensaje(86)
                            txtPrecioInicio.Value = ""
                            txtPrecioFin.Value = ""
                            txtPrecioInicio.Focus()
                            Exit Sub
                        End If
                    Case btnMasVendidos.Name
                        ' An inverted date range shows message 87 and resets both dates to now.
                        If dtpInicio.Value > dtpFin.Value Then
                            mostrarMensaje(87)
                            dtpInicio.Value = Date.Now
                            dtpFin.Value = Date.Now
                            dtpInicio.Focus()
                            Exit Sub
                        End If
                    Case btnDepartamento.Name
                        ' A SelectedIndex of -1 means no department was chosen.
                        If cboDepartamento.SelectedIndex < 0 Then
                            mostrarMensaje(88)
                            cboDepartamento.Focus()
                            Exit Sub
                        End If
                End Select
            End If

            ' A pending count reuses existing data, so nothing is saved and lFolio is cleared.
            If rbInventarioPendiente.Checked Then
                lexito = True
                lFolio = ""
            ElseIf rbInventarioTotal.Checked Then
                ' For a total count, Guardar runs only when the mode 2 query returns no rows;
                ' otherwise the existing data is reused with an empty lFolio.
                lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, Date.Now, Date.Now, Date.Now.Year, 2, Me.InventarioSelectivoDS1)
                If Me.InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count <= 0 Then
                    lexito = Guardar(System.Windows.Forms.DialogResult.None)
                Else
                    lexito = True
                    lFolio = ""
                End If
            Else
                ' A selective count always creates its listing through Guardar.
                lexito = Guardar(System.Windows.Forms.DialogResult.None)
            End If

            If lexito Then
                pnlCaptura.Visible = True
                pnlListadoInventario.Visible = False
                ' The mode 1 listings are loaded after the switch. lContador is set to the last
                ' row index before CambiaListado runs; for example, 3 listings give 2.
                lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, Date.Now, Date.Now, Date.Now.Year, 1, Me.InventarioSelectivoDS1)
                If Me.InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count > 0 Then
                    lContador = Me.InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count - 1
                    CambiaListado()
                End If

                FormatoGridListadoDet()

                ' The entry and exit counters are reset before Movimientos runs for the loaded
                ' listing.
                lblEntradas.Text = 0
                lblSalidas.Text = 0

                Movimientos()


            Else
                ' When Guardar fails, the setup panel is reset and the pending option is enabled
                ' or disabled again from the mode 3 query.
                Nuevo()
                lclsInventarioSelectivo.fnFillDataListados("", lClsConfiguracionGeneral.prCodigoSucursal, 0, Date.Now, Date.Now, Date.Now.Year, 3, Me.InventarioSelectivoDS1)
                If Me.InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count <= 0 Then
                    rbInventarioPendiente.Enabled = False
                Else
                    rbInventarioPendiente.Enabled = True
                End If
                rbInventarioTotal.Focus()
            End If

        Catch ex As Exception
            lcnConexion.RollbackTran()
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Used by the F6 key on the capture panel as well as the button. It resets the counters, then
    ''' calls CambiaListado and Movimientos in that order.
    ''' </summary>
    Private Sub btnF6Listados_Click(sender As Object, e As EventArgs) Handles btnF6Listados.Click
        Try
            lblEntradas.Text = 0
            lblSalidas.Text = 0

            If Me.InventarioSelectivoDS1.invListadosInventarioCabDT.Rows.Count <= 0 Then

            End If

            CambiaListado()

            Movimientos()
        Catch ex As Exception
            ' Shown here with context, whether called from a click or from KeyDown.
            mostrarMensaje(New Exception("Error al tratar de cambiar de Listado", ex))
        End Try
    End Sub

End Class
