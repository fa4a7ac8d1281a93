' Event handlers for a sales report form that has several sections: sales, returns, profit,
' follow-up, monthly electronic invoices, benefit-programme sales, invoice listing and
' best-selling products. F6 steps through the sections in a fixed cycle, and F5 or the print
' button runs Imprimir. The group-by and filter combo boxes on the sales, returns and benefits
' panels unlock one after another as each level is chosen. When focus leaves a combo, it is
' checked against its siblings so that no grouping or filter is picked twice, and a valid filter
' choice fills its value combo through llenarfiltrodatos. The handlers share the form state
' lSeccionSeleccionada and lAbortaChange, and they read the lClsConfiguracionGeneral settings
' object.
Imports ModuloVentas
Imports ModuloCatalogos
Imports ModuloInventarios
Imports ModuloCompras
Imports ProyectoBase
Partial Public Class cajFrmRptVentas
    Inherits cnfFrmBase

#Region "Configurar Combos"

    ''' <summary>
    ''' Loads the sales-rhythm rows for the current branch into a typed table and binds the year
    ''' combo to it. The value is the branch-code column and the text shown is the period column.
    ''' Any failure is wrapped with a context message and rethrown, so the caller decides how to
    ''' report it.
    ''' </summary>
    Private Sub configuraComboRitmoDeVentas()
        Try
            Dim clases As New ConfiguracionGeneralDS.RitmoDeVentasDTDataTable
            ' The table is filled in place before it is bound, so the combo receives all rows at
            ' once instead of refreshing as rows arrive.
            lClsConfiguracionGeneral.fillDataRitmoDeVentas(lClsConfiguracionGeneral.prCodigoSucursal, "", clases, 2)
            ' Column names are read from the typed table rather than typed as literals, so
            ' ValueMember and DisplayMember follow the dataset schema.
            Dim id As String = clases.codigoSucursalColumn.ColumnName
            Dim descripcion As String = clases.periodoColumn.ColumnName
            With cboRVAnio
                .DataSource = clases
                .ValueMember = id
                .DisplayMember = descripcion
            End With
        Catch ex As Exception
            Throw New Exception("Error al tratar de configurar el combo", ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Printing goes through the same Imprimir routine that F5 uses. Errors are shown with
    ''' mostrarMensaje rather than escaping the click event.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Try
            Imprimir()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for the whole form. Keys pressed while a child control has focus reach
    ''' this form-level KeyDown only when the form's KeyPreview is enabled.
    ''' </summary>
    Private Sub cajFrmRptVentas_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F6 moves to the next section in a cycle that ends by returning to the sales report.
            ' A section value not listed in the Select leaves the selection unchanged, but the
            ' button display is still refreshed.
            If e.KeyCode = Keys.F6 Then
                Select Case lSeccionSeleccionada
                    Case SeccionReporte.ReporteVentas
                        lSeccionSeleccionada = SeccionReporte.ReporteDevoluciones
                    Case SeccionReporte.ReporteDevoluciones
                        lSeccionSeleccionada = SeccionReporte.ReporteUtilidad
                    Case SeccionReporte.ReporteUtilidad
                        lSeccionSeleccionada = SeccionReporte.ReporteSeguimiento
                    Case SeccionReporte.ReporteSeguimiento
                        ' The monthly electronic-invoice report is in the cycle only when the
                        ' invoicing type is "P". For example, with "P", two presses from follow-up
                        ' go to monthly invoices and then to benefit-programme sales. With any
                        ' other type, one press goes straight to benefit-programme sales.
                        If lClsConfiguracionGeneral.prFETipoFacturacion = "P" Then lSeccionSeleccionada = SeccionReporte.ReporteMensualFacturasElectronicas Else lSeccionSeleccionada = SeccionReporte.ReporteVentasProgramaBeneficios
                    Case SeccionReporte.ReporteMensualFacturasElectronicas
                        lSeccionSeleccionada = SeccionReporte.ReporteVentasProgramaBeneficios
                    Case SeccionReporte.ReporteVentasProgramaBeneficios
                        lSeccionSeleccionada = SeccionReporte.ReporteListadoFacturas
                    Case SeccionReporte.ReporteListadoFacturas
                        lSeccionSeleccionada = SeccionReporte.ReporteProductosMasVendidos
                    Case SeccionReporte.ReporteProductosMasVendidos
                        lSeccionSeleccionada = SeccionReporte.ReporteVentas
                End Select

                ' Brings the highlighted section button in line with the new value of
                ' lSeccionSeleccionada.
                MuestraBotonSeleccionado(lSeccionSeleccionada)

            End If

            ' F5 is tested in its own If rather than an ElseIf, so it prints whatever section is
            ' currently selected.
            If e.KeyCode = Keys.F5 Then
                Imprimir()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the Spanish month name for the month number typed. The String text is compared against
    ''' Integer cases, so it is converted to a number first. For example, "3" and "03" both match
    ''' Case 3 and show MARZO, while "0" or "13" fall to Case Else and blank the label.
    ''' </summary>
    Private Sub txtMes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMes.TextChanged
        Try
            Select Case txtMes.Text
                Case 1
                    lblMes.Text = "ENERO"
                Case 2
                    lblMes.Text = "FEBRERO"
                Case 3
                    lblMes.Text = "MARZO"
                Case 4
                    lblMes.Text = "ABRIL"
                Case 5
                    lblMes.Text = "MAYO"
                Case 6
                    lblMes.Text = "JUNIO"
                Case 7
                    lblMes.Text = "JULIO"
                Case 8
                    lblMes.Text = "AGOSTO"
                Case 9
                    lblMes.Text = "SEPTIEMBRE"
                Case 10
                    lblMes.Text = "OCTUBRE"
                Case 11
                    lblMes.Text = "NOVIEMBRE"
                Case 12
                    lblMes.Text = "DICIEMBRE"
                Case Else
                    lblMes.Text = ""
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the clicked radio button to RadioButtonJanusChecked. No Handles clause is declared,
    ''' so it runs only for controls attached to it with AddHandler.
    ''' </summary>
    Private Sub rdbPantalla_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            RadioButtonJanusChecked(sender)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turning group-by on enables the panel but leaves only the first level usable. Levels 2 and 3
    ''' are unlocked later by cboGrupo_SelectedIndexChanged. Turning it off clears all three group
    ''' texts so that no stale grouping remains.
    ''' </summary>
    Private Sub chkCambiarAgrupacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarAgrupacion.CheckedChanged
        If chkCambiarAgrupacion.Checked = True Then
            pnlAgrupacion.Enabled = True
            cboGrupo2.Enabled = False
            cboGrupo3.Enabled = False
        Else
            pnlAgrupacion.Enabled = False
            cboGrupo1.Text = vbNullString
            cboGrupo2.Text = vbNullString
            cboGrupo3.Text = vbNullString
        End If
        ' Visibility is restored in both branches, so levels 2 and 3 and their labels are always
        ' shown after a toggle, even if other code hid them.
        cboGrupo2.Visible = True
        Label13.Visible = True
        cboGrupo3.Visible = True
        Label14.Visible = True
    End Sub

    ''' <summary>
    ''' Turning filters off clears each filter name and empties its value combo. DataSource is set
    ''' to Nothing before Items.Clear because WinForms does not allow Items to be changed while a
    ''' DataSource is bound.
    ''' </summary>
    Private Sub chkCambiarFiltros_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarFiltros.CheckedChanged
        If chkCambiarFiltros.Checked = True Then
            pnlFiltros.Enabled = True

        Else
            pnlFiltros.Enabled = False
            cboFiltro1.Text = vbNullString
            cboFiltroDato1.DataSource = Nothing
            cboFiltroDato1.Text = vbNullString
            cboFiltroDato1.Items.Clear()

            cboFiltro2.Text = vbNullString
            cboFiltroDato2.DataSource = Nothing
            cboFiltroDato2.Text = vbNullString
            cboFiltroDato2.Items.Clear()

            cboFiltro3.Text = vbNullString
            cboFiltroDato3.DataSource = Nothing
            cboFiltroDato3.Text = vbNullString
            cboFiltroDato3.Items.Clear()
        End If
        ' Filters 2 and 3 are disabled on every toggle. They are reopened one at a time as the
        ' earlier filter is validated, which keeps the filters filled in order.
        cboFiltro2.Enabled = False
        cboFiltro2.Visible = True
        cboFiltroDato2.Enabled = False
        cboFiltroDato2.Visible = True
        Label11.Visible = True
        cboFiltro3.Enabled = False
        cboFiltro3.Visible = True
        cboFiltroDato3.Enabled = False
        cboFiltroDato3.Visible = True
        Label12.Visible = True
    End Sub

    ''' <summary>
    ''' Cascading unlock for the sales and returns group-by combos. Choosing any item at one level
    ''' enables the next level. The sender is matched by control name through late binding. Level-3
    ''' combos have no next level, so they are not wired here. Going back to no selection (-1) does
    ''' not disable the next level again.
    ''' </summary>
    Private Sub cboGrupo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGrupo1.SelectedIndexChanged, cboGrupo2.SelectedIndexChanged, cboAgrupa1Dev.SelectedIndexChanged, cboAgrupa2Dev.SelectedIndexChanged
        Try
            If sender.name = cboGrupo1.Name Then
                If cboGrupo1.SelectedIndex > -1 Then
                    cboGrupo2.Enabled = True
                End If
            ElseIf sender.name = cboGrupo2.Name Then
                If cboGrupo2.SelectedIndex > -1 Then
                    cboGrupo3.Enabled = True
                End If
            ElseIf sender.name = cboAgrupa1Dev.Name Then
                If cboAgrupa1Dev.SelectedIndex > -1 Then
                    cboAgrupa2Dev.Enabled = True
                End If
            ElseIf sender.name = cboAgrupa2Dev.Name Then
                If cboAgrupa2Dev.SelectedIndex > -1 Then
                    cboAgrupa3Dev.Enabled = True
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when focus leaves a group-by combo and rejects a grouping already chosen in a sibling
    ''' of the same set. Items are compared by SelectedIndex, so all three combos in a set must list
    ''' the same items in the same order. Only pairs that involve the sender are tested.
    ''' </summary>
    Private Sub cboGrupo_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboGrupo1.Validating, cboGrupo2.Validating, cboGrupo3.Validating, cboAgrupa1Dev.Validating, cboAgrupa2Dev.Validating, cboAgrupa3Dev.Validating
        Try
            Dim esRepetition As Boolean
            ' A sender with no selection skips the test. This matters because two empty combos
            ' both report -1 and would otherwise count as a duplicate. For example, if cboGrupo1
            ' is 2 and cboGrupo2 is 2 when focus leaves cboGrupo2, a duplicate is found and
            ' cboGrupo2 is reset. An unselected cboGrupo3 (-1) never matches either of them.
            If CType(sender, ComboBox).SelectedIndex > -1 Then
                Dim objectName As String = CType(sender, ComboBox).Name
                If objectName = cboGrupo1.Name Then
                    If cboGrupo1.SelectedIndex = cboGrupo2.SelectedIndex Or cboGrupo1.SelectedIndex = cboGrupo3.SelectedIndex Then
                        esRepetition = True
                    End If
                ElseIf objectName = cboGrupo2.Name Then
                    If cboGrupo1.SelectedIndex = cboGrupo2.SelectedIndex Or cboGrupo2.SelectedIndex = cboGrupo3.SelectedIndex Then
                        esRepetition = True
                    End If
                ElseIf objectName = cboGrupo3.Name Then
                    If cboGrupo1.SelectedIndex = cboGrupo3.SelectedIndex Or cboGrupo2.SelectedIndex = cboGrupo3.SelectedIndex Then
                        esRepetition = True
                    End If
                ElseIf objectName = cboAgrupa1Dev.Name Then
                    If cboAgrupa1Dev.SelectedIndex = cboAgrupa2Dev.SelectedIndex Or cboAgrupa1Dev.SelectedIndex = cboAgrupa3Dev.SelectedIndex Then
                        esRepetition = True
                    End If
                ElseIf objectName = cboAgrupa2Dev.Name Then
                    If cboAgrupa1Dev.SelectedIndex = cboAgrupa2Dev.SelectedIndex Or cboAgrupa2Dev.SelectedIndex = cboAgrupa3Dev.SelectedIndex Then
                        esRepetition = True
                    End If
                ElseIf objectName = cboAgrupa3Dev.Name Then
                    If cboAgrupa1Dev.SelectedIndex = cboAgrupa3Dev.SelectedIndex Or cboAgrupa2Dev.SelectedIndex = cboAgrupa3Dev.SelectedIndex Then
                        esRepetition = True
                    End If
                End If
            End If
            If esRepetition = True Then
                mostrarMensaje("No puede seleccionar el mismo agrupador", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                ' lAbortaChange is raised only while the selection is reset to -1, so handlers
                ' that check the flag can ignore this change made by code.
                lAbortaChange = True
                CType(sender, ComboBox).SelectedIndex = -1
                lAbortaChange = False
                ' e.Cancel is never set, so focus is free to move on. Calling Focus puts the user
                ' back on the rejected combo.
                CType(sender, ComboBox).Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving filter 1 with a value shows and enables filter 2 and its value combo. Filter 3 is
    ''' made visible but keeps its enabled state, so it opens only after filter 2 is validated.
    ''' </summary>
    Private Sub cboFiltro1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro1.Validating
        Try
            If cboFiltro1.Text <> vbNullString Then
                cboFiltro2.Visible = True
                cboFiltro2.Enabled = True
                Label11.Visible = True
                cboFiltro3.Visible = True
                Label12.Visible = True
                cboFiltroDato2.Visible = True
                cboFiltroDato2.Enabled = True
                cboFiltroDato3.Visible = True
                ' A clash with filter 2 discards filter 1, including its value list, and shows a
                ' warning.
                If cboFiltro1.SelectedIndex = cboFiltro2.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    cboFiltroDato1.DataSource = Nothing
                    cboFiltroDato1.Items.Clear()
                    cboFiltro1.SelectedIndex = -1
                Else
                    ' A clash with filter 3 is settled in favour of filter 1. Filter 3 and its
                    ' values are cleared with no message, and filter 1 then loads its values.
                    If cboFiltro1.SelectedIndex = cboFiltro3.SelectedIndex Then
                        cboFiltroDato3.DataSource = Nothing
                        cboFiltroDato3.Items.Clear()
                        cboFiltro3.SelectedIndex = -1
                    End If
                    ' Fills filter 1's value combo with the data for the filter chosen.
                    ' llenarfiltrodatos takes the filter's list position, not its text.
                    Me.llenarfiltrodatos(cboFiltro1.SelectedIndex, cboFiltroDato1)
                End If
            Else
                ' Emptying filter 1 also clears and disables filter 2, so a later filter cannot
                ' stay active without the first. Filter 3 is not changed here.
                If cboFiltro1.Text = vbNullString Then
                    cboFiltroDato1.Text = vbNullString
                    cboFiltro2.Text = vbNullString
                    cboFiltroDato2.DataSource = Nothing
                    cboFiltroDato2.Items.Clear()
                    cboFiltro2.Enabled = False
                    cboFiltroDato2.Enabled = False
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Filter 2 is checked against both filter 1 and filter 3. On a clash, filter 2 gives way
    ''' instead of overriding the other filter. A valid value unlocks filter 3 and its value combo.
    ''' </summary>
    Private Sub cboFiltro2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro2.Validating
        Try
            If cboFiltro2.Text <> "" Then
                Label12.Visible = True
                cboFiltro3.Visible = True
                cboFiltro3.Enabled = True
                cboFiltroDato3.Visible = True
                cboFiltroDato3.Enabled = True
                If cboFiltro2.SelectedIndex = cboFiltro1.SelectedIndex Or cboFiltro2.SelectedIndex = cboFiltro3.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    cboFiltroDato2.DataSource = Nothing
                    cboFiltroDato2.Items.Clear()
                    cboFiltro2.SelectedIndex = -1
                Else
                    Me.llenarfiltrodatos(cboFiltro2.SelectedIndex, cboFiltroDato2)
                End If
            Else
                ' Emptying filter 2 clears filter 3's name and value text and disables both, which
                ' keeps the chain in order.
                If cboFiltro2.Text = vbNullString Then
                    cboFiltroDato2.Text = vbNullString
                    cboFiltro3.Text = vbNullString
                    cboFiltroDato3.Text = vbNullString
                    cboFiltro3.Enabled = False
                    cboFiltroDato3.Enabled = False
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Filter 3 has no text check before the comparison. If it is left unselected (-1) while filter
    ''' 1 or 2 is also -1, the warning still appears. If filters 1 and 2 are both set, an unselected
    ''' filter 3 is passed to llenarfiltrodatos as -1.
    ''' </summary>
    Private Sub cboFiltro3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro3.Validating
        Try
            If cboFiltro3.SelectedIndex = cboFiltro1.SelectedIndex Or cboFiltro3.SelectedIndex = cboFiltro2.SelectedIndex Then
                mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboFiltroDato3.DataSource = Nothing
                cboFiltroDato3.Text = vbNullString
                cboFiltroDato3.Items.Clear()
                cboFiltro3.SelectedIndex = -1
            Else
                Me.llenarfiltrodatos(cboFiltro3.SelectedIndex, cboFiltroDato3)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns-panel version of the group-by toggle. Only the first returns group-by is usable
    ''' until cboGrupo_SelectedIndexChanged unlocks the rest. Turning it off clears all three texts.
    ''' </summary>
    Private Sub chkCambiaAgrupacionDev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarAgrupacionDev.CheckedChanged
        Try
            If chkCambiarAgrupacionDev.Checked = True Then
                pnlAgrupacionDev.Enabled = True
                cboAgrupa2Dev.Enabled = False
                cboAgrupa3Dev.Enabled = False
            Else
                pnlAgrupacionDev.Enabled = False
                cboAgrupa1Dev.Text = vbNullString
                cboAgrupa2Dev.Text = vbNullString
                cboAgrupa3Dev.Text = vbNullString
            End If
            ' As on the sales panel, levels 2 and 3 and their labels are made visible on every
            ' toggle, whichever branch ran.
            cboAgrupa2Dev.Visible = True
            lblAgrupacion1Dev.Visible = True

            cboAgrupa3Dev.Visible = True
            lblArupacion2Dev.Visible = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns-panel version of the filter toggle. When it is turned off, each value combo is
    ''' unbound before its Items are cleared, for the same WinForms binding rule as on the sales
    ''' panel.
    ''' </summary>
    Private Sub chkCambiaFiltrosDev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCambiarFiltrosDev.CheckedChanged
        Try
            If chkCambiarFiltrosDev.Checked = True Then
                pnlFiltroDev.Enabled = True

            Else
                pnlFiltroDev.Enabled = False
                cboFiltro1Dev.Text = vbNullString
                cboFiltroDato1Dev.DataSource = Nothing
                cboFiltroDato1Dev.Items.Clear()

                cboFiltro2Dev.Text = vbNullString
                cboFiltroDato2Dev.DataSource = Nothing
                cboFiltroDato2Dev.Items.Clear()

                cboFiltro3Dev.Text = vbNullString
                cboFiltroDato3Dev.DataSource = Nothing
                cboFiltroDato3Dev.Items.Clear()

            End If
            ' Returns filters 2 and 3 always start disabled after a toggle. The returns Validating
            ' handlers below reopen them in order.
            cboFiltro2Dev.Enabled = False
            cboFiltro2Dev.Visible = True

            cboFiltroDato2Dev.Enabled = False
            cboFiltroDato2Dev.Visible = True
            lblFiltro1Dev.Visible = True

            cboFiltro3Dev.Enabled = False
            cboFiltro3Dev.Visible = True
            cboFiltroDato3Dev.Enabled = False
            cboFiltroDato3Dev.Visible = True
            lblFiltro2Dev.Visible = True
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns filter 1 follows the same rules as sales filter 1. It unlocks filter 2, lets filter
    ''' 3 appear without enabling it, and rejects a match with filter 2. A match with filter 3
    ''' clears filter 3 without a message. The value list is filled through the same
    ''' llenarfiltrodatos used by the sales panel.
    ''' </summary>
    Private Sub cboFiltro1Dev_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro1Dev.Validating
        Try
            If cboFiltro1Dev.Text <> vbNullString Then
                cboFiltro2Dev.Visible = True
                cboFiltro2Dev.Enabled = True
                lblFiltro1Dev.Visible = True

                cboFiltro3Dev.Visible = True
                lblFiltro2Dev.Visible = True

                cboFiltroDato2Dev.Visible = True
                cboFiltroDato2Dev.Enabled = True
                cboFiltroDato3Dev.Visible = True

                If cboFiltro1Dev.SelectedIndex = cboFiltro2Dev.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    cboFiltroDato1Dev.DataSource = Nothing
                    cboFiltroDato1Dev.Items.Clear()
                    cboFiltro1Dev.SelectedIndex = -1
                Else
                    If cboFiltro1Dev.SelectedIndex = cboFiltro3Dev.SelectedIndex Then
                        cboFiltroDato3Dev.DataSource = Nothing
                        cboFiltroDato3Dev.Items.Clear()
                        cboFiltro3Dev.SelectedIndex = -1
                    End If
                    Me.llenarfiltrodatos(cboFiltro1Dev.SelectedIndex, cboFiltroDato1Dev)
                End If
            Else
                ' Clearing returns filter 1 resets and disables filter 2 and its value combo.
                ' Filter 3 is left as it is.
                If cboFiltro1Dev.Text = vbNullString Then
                    cboFiltroDato1Dev.Text = vbNullString
                    cboFiltro2Dev.Text = vbNullString
                    cboFiltroDato2Dev.DataSource = Nothing
                    cboFiltroDato2Dev.Items.Clear()
                    cboFiltro2Dev.Enabled = False
                    cboFiltroDato2Dev.Enabled = False
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns filter 2 is compared with both returns filters 1 and 3, and it is the one reset on a
    ''' clash. A valid non-empty value unlocks filter 3.
    ''' </summary>
    Private Sub cboFiltro2Dev_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro2Dev.Validating
        Try
            If cboFiltro2Dev.Text <> "" Then
                lblFiltro2Dev.Visible = True
                cboFiltro3Dev.Visible = True
                cboFiltro3Dev.Enabled = True

                cboFiltroDato3Dev.Visible = True
                cboFiltroDato3Dev.Enabled = True
                If cboFiltro2Dev.SelectedIndex = cboFiltro1Dev.SelectedIndex Or cboFiltro2Dev.SelectedIndex = cboFiltro3Dev.SelectedIndex Then
                    mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    cboFiltroDato2Dev.DataSource = Nothing
                    cboFiltroDato2Dev.Items.Clear()
                    cboFiltro2Dev.SelectedIndex = -1
                Else
                    Me.llenarfiltrodatos(cboFiltro2Dev.SelectedIndex, cboFiltroDato2Dev)
                End If
            Else
                ' Emptying returns filter 2 clears the text of filter 3 and its value combo and
                ' disables both.
                If cboFiltro2Dev.Text = vbNullString Then
                    cboFiltroDato2Dev.Text = vbNullString
                    cboFiltro3Dev.Text = vbNullString
                    cboFiltroDato3Dev.Text = vbNullString
                    cboFiltro3Dev.Enabled = False
                    cboFiltroDato3Dev.Enabled = False

                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Like sales filter 3, this runs with no emptiness test. A -1 selection takes part in the
    ''' duplicate comparison, or is passed to llenarfiltrodatos as -1 when filters 1 and 2 are set.
    ''' </summary>
    Private Sub cboFiltro3Dev_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboFiltro3Dev.Validating
        Try
            If cboFiltro3Dev.SelectedIndex = cboFiltro1Dev.SelectedIndex Or cboFiltro3Dev.SelectedIndex = cboFiltro2Dev.SelectedIndex Then
                mostrarMensaje("No puede seleccionar el mismo filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                cboFiltroDato3Dev.DataSource = Nothing
                cboFiltroDato3Dev.Text = vbNullString
                cboFiltroDato3Dev.Items.Clear()
                cboFiltro3Dev.SelectedIndex = -1
            Else
                Me.llenarfiltrodatos(cboFiltro3Dev.SelectedIndex, cboFiltroDato3Dev)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    ''' <summary>
    ''' The follow-up "grouped by" box can be used only while the grouped option is selected.
    ''' CheckedChanged also fires when the radio button is cleared by choosing a sibling option, so
    ''' this handler disables the box in that case too.
    ''' </summary>
    Private Sub rdbAgrupadoSeguimiento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbAgrupadoSeguimiento.CheckedChanged
        Try
            If rdbAgrupadoSeguimiento.Checked = False Then

                groupAgrupadoPor.Enabled = False


            Else

                groupAgrupadoPor.Enabled = True
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Benefits-panel group-by has two levels. Turning it on enables the panel with only the first
    ''' level usable. Turning it off clears both texts.
    ''' </summary>
    Private Sub chkAgrupadorPB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAgrupadorPB.CheckedChanged
        Try
            If chkAgrupadorPB.Checked Then
                pnlAgrupacionPB.Enabled = True
                cboAgrupador2PB.Enabled = False
            Else
                pnlAgrupacionPB.Enabled = False
                cboAgrupador1PB.Text = vbNullString
                cboAgrupador2PB.Text = vbNullString
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The only event wired here is from cboAgrupador1PB, so the name check always matches. Any
    ''' selection unlocks the second benefits group-by, and clearing the selection does not lock it
    ''' again.
    ''' </summary>
    Private Sub cboAgrupador1PB_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAgrupador1PB.SelectedIndexChanged
        Try
            If sender.name = cboAgrupador1PB.Name Then
                If cboAgrupador1PB.SelectedIndex > -1 Then
                    cboAgrupador2PB.Enabled = True
                End If

            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turning on the benefits filter fills its first filter combo right away with
    ''' llenarFiltroProductos(1, ...), so options are ready when the panel opens. Turning it off
    ''' unbinds the combo before clearing Items, as WinForms requires.
    ''' </summary>
    Private Sub chkFiltroBeneficios_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFiltroBeneficios.CheckedChanged
        Try
            If chkFiltroBeneficios.Checked Then
                pnlFiltrosPB.Enabled = True
                llenarFiltroProductos(1, cboFiltro1PB)
            Else
                pnlFiltrosPB.Enabled = False
                cboFiltro1PB.DataSource = Nothing
                cboFiltro1PB.Text = vbNullString
                cboFiltro1PB.Items.Clear()
            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub


End Class
