' Builds and shows one of four purchasing reports (purchases, purchase returns, credit-note
' bonuses or orders), picking the report from whichever listing panel is visible. For the first
' three reports the same pipeline repeats: check the grouping and filter choices, turn the three
' grouping combos and three filter rows into numeric and letter codes, then pass them to a report
' method of the form. When neither grouping nor filtering is switched on, fixed default values are
' passed instead. The orders report instead reads a supplier name, a grouping flag, a status
' choice and a layout choice. A failed report call shows a stored message, and any exception is
' rethrown wrapped, after the wait cursor is cleared.
Imports ModuloCatalogos.clases
Imports ModuloVentas.clases
Imports ModuloInventarios.clases
Imports ModuloCompras.clases

Partial Public Class comFrmRptCompras
    Inherits cnfFrmBase

#Region "Metodos"

    ''' <summary>
    ''' Reads every option from the form's controls and hands off to the report methods; it returns
    ''' nothing, so results reach the user only through the report windows or mostrarMensaje. The
    ''' panel test is an If/ElseIf chain, so only the first visible panel in the order purchases,
    ''' returns, bonuses, orders is handled, and nothing happens when none is visible.
    ''' </summary>
    Private Sub Imprimir()
        Try
            ' Result of the duplicate-grouping check: 0 means no duplicate, while 2 or 3 names the
            ' grouping combo that gets focus. It is declared once for all panels, but only one
            ' panel branch runs per call, so each check starts from 0.
            Dim canFilter As Short = 0
            ' Both dates start at 1 January 1900 and are overwritten only in the bonuses branch,
            ' which passes them to its report as a range truncated to the day.
            Dim vFechaMínima, vFechaMáxima As New Date(1900, 1, 1)
            ' Holds the period caption for the bonuses report only; the other branches put their
            ' period text in CadenaPeriodo instead.
            Dim archivoImagen As String = ""
            ' Header text shared by the purchases, returns and orders reports: the configured
            ' branch name followed by a fixed label. The bonuses call builds the same string again
            ' inline.
            Dim cadenaCabecera As String = lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9"

            Dim Titulo As String = ""
            Dim CadenaPeriodo As String = ""

            ' Visibility of the listing panels acts as the report selector, so the form must show
            ' exactly the panel of the wanted report before this runs.
            If Me.pnlListadoCompras.Visible = True Then
                'lista las compras fecha factu
                If Me.dtpComprasFechaInicial.Value <= Me.dtpComprasFechaFinal.Value Then
                    Titulo = "Listado de Compras"
                    ' The MMM pattern writes the month abbreviation of the current culture, so the
                    ' period caption changes with the machine's regional settings.
                    CadenaPeriodo = "Compras del " & Format(Me.dtpComprasFechaInicial.Value, "dd/MMM/yyyy") & " Al " & Format(Me.dtpComprasFechaFinal.Value, "dd/MMM/yyyy")

                    If Me.chkCambiarAgrupacionCompras.Checked = True Then
                        ' With grouping enabled at least one of the three grouping combos must
                        ' have a selection; SelectedIndex -1 means no selection in all three.
                        If Me.cboGrupo1Compras.SelectedIndex < 0 And Me.cboGrupo2Compras.SelectedIndex < 0 And Me.cboGrupo3Compras.SelectedIndex < 0 Then
                            mostrarMensaje("Debe Seleccionar por lo menos un tipo de agrupar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Exit Sub
                        Else
                            ' Duplicates are checked as group 1 vs 2, then 1 vs 3, then 2 vs 3,
                            ' and the first match wins. The > -1 guard keeps two empty combos
                            ' (both -1) from counting as equal. Example: group 1 at index 0, group
                            ' 2 empty, group 3 at index 0 gives 0 ≠ -1, then 0 = 0, so canFilter
                            ' becomes 3 and group 3 gets focus.
                            If Me.cboGrupo1Compras.SelectedIndex > -1 And Me.cboGrupo1Compras.SelectedIndex = Me.cboGrupo2Compras.SelectedIndex Then
                                canFilter = 2
                            ElseIf Me.cboGrupo1Compras.SelectedIndex > -1 And Me.cboGrupo1Compras.SelectedIndex = Me.cboGrupo3Compras.SelectedIndex Then
                                canFilter = 3
                            ElseIf Me.cboGrupo2Compras.SelectedIndex > -1 And Me.cboGrupo2Compras.SelectedIndex = Me.cboGrupo3Compras.SelectedIndex Then
                                canFilter = 3
                            End If
                            ' A duplicate shows the warning, moves focus to the later of the two
                            ' clashing combos, and stops before any report is built.
                            If canFilter > 0 Then
                                mostrarMensaje("No puede seleccionar el mismo agrupador", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                If canFilter = 2 Then
                                    Me.cboGrupo2Compras.Focus()
                                ElseIf canFilter = 3 Then
                                    Me.cboGrupo3Compras.Focus()
                                End If
                                Exit Sub
                            End If
                        End If
                    End If

                    'verifica si existen filtros activados, y has seleccionado al menos uno
                    If Me.chkCambiarFiltrosCompras.Checked = True Then
                        ' Only the first filter row is mandatory: both its type combo and its
                        ' value combo need text and a selected item. Rows 2 and 3 may stay empty
                        ' and are then skipped by the loop below.
                        If Me.cboFiltro1Compras.Text = Nothing Or Me.cboFiltroDato1Compras.Text = Nothing Or Me.cboFiltro1Compras.SelectedIndex < 0 Or Me.cboFiltroDato1Compras.SelectedIndex < 0 Then
                            mostrarMensaje("Debe Seleccionar por lo menos un filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Exit Sub
                        End If
                    End If

                    ' The code path runs if either option is on, so grouping without filters or
                    ' filters without grouping both pass through here. Unused slots keep their
                    ' neutral defaults.
                    If Me.chkCambiarAgrupacionCompras.Checked = True Or Me.chkCambiarFiltrosCompras.Checked = True Then
                        ' Grouping codes, one per combo; 0 means the slot is unused.
                        Dim canGroup1, canGroup2, canGroup3 As Byte
                        ' Filter-type codes, one per filter row; 0 means the row is unused and
                        ' matches no Case below.
                        Dim canGroup1F, canGroup2F, canGroup3F As Byte
                        canGroup1 = 0 'CodigoTipoDato
                        canGroup2 = 0
                        canGroup3 = 0
                        canGroup1F = 0 'CodigoTipoDato
                        canGroup2F = 0
                        canGroup3F = 0
                        ' Sucursal and Categoria stay 0 unless a filter row chooses them. This
                        ' matches the 0 passed for them in the calls made without grouping or
                        ' filters.
                        Dim Sucursal As Integer = 0
                        Dim Categoria As Integer = 0
                        Dim datoFiltro As Byte
                        Dim cboFiltro As ComboBox
                        Dim vlEvidencia As String
                        Dim vlCodigoEstado As String
                        Dim Usuario As Integer
                        Dim FacturaValida As Integer
                        Dim FiltroFinalizadoTemporal As String
                        Dim TotalTemporal As Integer

                        ' Start values for the remaining filters. They equal the literals (2, 0,
                        ' 2, "T", "T", 2) passed in the plain calls below, so a filter left unset
                        ' behaves like the report without filters. vlEvidencia is a String, so it
                        ' receives the text "2".
                        vlEvidencia = 2
                        Usuario = 0
                        FacturaValida = 2
                        vlCodigoEstado = "T"
                        FiltroFinalizadoTemporal = "T"
                        TotalTemporal = 2
                        datoFiltro = 0

                        ' Codes are SelectedIndex + 1 so that 0 can mean no choice. Example: the
                        ' third item (index 2) becomes code 3, and an empty combo (-1) leaves 0.
                        If Me.cboGrupo1Compras.SelectedIndex >= 0 Then canGroup1 = Me.cboGrupo1Compras.SelectedIndex + 1
                        If Me.cboGrupo2Compras.SelectedIndex >= 0 Then canGroup2 = Me.cboGrupo2Compras.SelectedIndex + 1
                        If Me.cboGrupo3Compras.SelectedIndex >= 0 Then canGroup3 = Me.cboGrupo3Compras.SelectedIndex + 1
                        ' The filter-type code selects the Case in the loop, so the order of items
                        ' in the filter combos must match cases 1 to 8. Example: the fourth item
                        ' (index 3) becomes code 4, the user filter.
                        If Me.cboFiltro1Compras.SelectedIndex >= 0 Then canGroup1F = Me.cboFiltro1Compras.SelectedIndex + 1
                        If Me.cboFiltro2Compras.SelectedIndex >= 0 Then canGroup2F = Me.cboFiltro2Compras.SelectedIndex + 1
                        If Me.cboFiltro3Compras.SelectedIndex >= 0 Then canGroup3F = Me.cboFiltro3Compras.SelectedIndex + 1

                        ' Pairs each filter row's type code with its own value combo, so row n's
                        ' value is read only from cboFiltroDaton.
                        For contador As Integer = 1 To 3
                            If contador = 1 Then
                                datoFiltro = canGroup1F
                                cboFiltro = Me.cboFiltroDato1Compras
                            ElseIf contador = 2 Then
                                datoFiltro = canGroup2F
                                cboFiltro = Me.cboFiltroDato2Compras
                            ElseIf contador = 3 Then
                                datoFiltro = canGroup3F
                                cboFiltro = Me.cboFiltroDato3Compras
                            End If

                            ' Code 0 matches no Case, so an empty row changes nothing. If two rows
                            ' pick the same type, the later row overwrites the earlier one, and
                            ' row 3 wins.
                            Select Case datoFiltro

                                Case 1 'sucursal
                                    ' The value combo's SelectedValue is taken as the numeric id;
                                    ' the plain text is not used for this filter.
                                    Sucursal = cboFiltro.SelectedValue

                                Case 2 'categoria
                                    Categoria = cboFiltro.SelectedValue

                                Case 3 'Evidencia Fiscal
                                    ' Maps the displayed text: "Si" gives 1 and "No" gives 0. Any
                                    ' other text leaves the default 2.
                                    If cboFiltro.Text = "Si" Then
                                        vlEvidencia = 1
                                    ElseIf cboFiltro.Text = "No" Then
                                        vlEvidencia = 0
                                    End If

                                Case 4 'usuario
                                    Usuario = cboFiltro.SelectedValue

                                Case 5 'factura valida
                                    If cboFiltro.Text = "Si" Then
                                        FacturaValida = 1
                                    ElseIf cboFiltro.Text = "No" Then
                                        FacturaValida = 0
                                    End If

                                Case 6 'estado
                                    ' Maps the displayed text to one letter: Unidad is U, Granel
                                    ' is G, Servicio is S. Other text leaves "T".
                                    If cboFiltro.Text = "Unidad" Then
                                        vlCodigoEstado = "U"
                                    ElseIf cboFiltro.Text = "Granel" Then
                                        vlCodigoEstado = "G"
                                    ElseIf cboFiltro.Text = "Servicio" Then
                                        vlCodigoEstado = "S"
                                    End If

                                Case 7 'estado
                                    ' Uses SelectedValue directly as the code. With no selection
                                    ' it falls back to "T", the same as the default.
                                    If cboFiltro.SelectedIndex >= 0 Then
                                        FiltroFinalizadoTemporal = cboFiltro.SelectedValue
                                    Else
                                        FiltroFinalizadoTemporal = "T"
                                    End If

                                Case 8 'Rango de Cantidad
                                    ' Same Si/No mapping to 1 or 0, with 2 kept otherwise.
                                    If cboFiltro.Text = "Si" Then
                                        TotalTemporal = 1
                                    ElseIf cboFiltro.Text = "No" Then
                                        TotalTemporal = 0
                                    End If
                            End Select
                        Next

                        ' The report method returns a Boolean: False shows stored message 7 and
                        ' clears the wait cursor. The arguments are the server date, header,
                        ' title, period, the raw picker range, the configured branch code, the
                        ' filter-chosen branch, an empty string, the grouping codes, the filter
                        ' results and whether the detailed layout is chosen.
                        If Me.reporteComprasVista(Me.ParentForm, lClsBase.FechaActual(lcnConexion, 2), cadenaCabecera, Titulo, CadenaPeriodo, Me.dtpComprasFechaInicial.Value, Me.dtpComprasFechaFinal.Value, lClsConfiguracionGeneral.prCodigoSucursal, Sucursal, "", canGroup1, canGroup2, canGroup3, Categoria, vlEvidencia, Usuario, FacturaValida, vlCodigoEstado, FiltroFinalizadoTemporal, TotalTemporal, Me.optDetalladoCompras.Checked) = False Then
                            mostrarMensaje(7)
                            Me.UseWaitCursor = False
                        End If
                    Else
                        If Me.optConcentradoCompras.Checked = True Then
                            ' Call with no grouping or filters: every grouping and filter argument
                            ' is the neutral value, and only the layout flag comes from the form.
                            If Me.reporteComprasVista(Me.ParentForm, lClsBase.FechaActual(lcnConexion, 2), cadenaCabecera, Titulo, CadenaPeriodo, Me.dtpComprasFechaInicial.Value, Me.dtpComprasFechaFinal.Value, lClsConfiguracionGeneral.prCodigoSucursal, 0, "", 0, 0, 0, 0, 2, 0, 2, "T", "T", 2, Me.optDetalladoCompras.Checked) = False Then
                                mostrarMensaje(7)
                                Me.UseWaitCursor = False
                            End If
                        Else
                            If Me.reporteComprasVista(Me.ParentForm, lClsBase.FechaActual(lcnConexion, 2), cadenaCabecera, Titulo, CadenaPeriodo, Me.dtpComprasFechaInicial.Value, Me.dtpComprasFechaFinal.Value, lClsConfiguracionGeneral.prCodigoSucursal, 0, "", 0, 0, 0, 0, 2, 0, 2, "T", "T", 2, Me.optDetalladoCompras.Checked) = False Then
                                mostrarMensaje(7)
                                Me.UseWaitCursor = False
                            End If
                        End If
                    End If
                Else
                    ' A start date later than the end date shows message 115 and puts focus on the
                    ' start picker. In this branch the range is checked before any grouping or
                    ' filter validation.
                    mostrarMensaje(115)
                    Me.dtpComprasFechaInicial.Focus()
                End If

            ElseIf Me.pnlListadoDevoluciones.Visible = True Then
                'lista las devoluciones fecha devolucion
                Titulo = "Listado de Devoluciones de Compra"
                ' The returns branch mirrors the purchases branch, but it checks the date range
                ' only after grouping and filters are validated, and separately in each path.
                CadenaPeriodo = "Devoluciones del " & Format(Me.dtpDevolFechaInicial.Value, "dd/MMM/yyyy") & " Al " & Format(Me.dtpDevolFechaFinal.Value, "dd/MMM/yyyy")

                If Me.chkCambiarAgrupacionDev.Checked = True Then
                    If Me.cboGrupo1Dev.SelectedIndex < 0 And Me.cboGrupo2Dev.SelectedIndex < 0 And Me.cboGrupo3Dev.SelectedIndex < 0 Then
                        mostrarMensaje("Debe Seleccionar por lo menos un tipo de agrupar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    Else
                        ' Same duplicate rule as for purchases, applied to the returns grouping
                        ' combos; canFilter is still 0 here because the purchases branch did not
                        ' run.
                        If Me.cboGrupo1Dev.SelectedIndex > -1 And Me.cboGrupo1Dev.SelectedIndex = Me.cboGrupo2Dev.SelectedIndex Then
                            canFilter = 2
                        ElseIf Me.cboGrupo1Dev.SelectedIndex > -1 And Me.cboGrupo1Dev.SelectedIndex = Me.cboGrupo3Dev.SelectedIndex Then
                            canFilter = 3
                        ElseIf Me.cboGrupo2Dev.SelectedIndex > -1 And Me.cboGrupo2Dev.SelectedIndex = Me.cboGrupo3Dev.SelectedIndex Then
                            canFilter = 3
                        End If
                        If canFilter > 0 Then
                            mostrarMensaje("No puede seleccionar el mismo agrupador", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            If canFilter = 2 Then
                                Me.cboGrupo2Dev.Focus()
                            ElseIf canFilter = 3 Then
                                Me.cboGrupo3Dev.Focus()
                            End If
                            Exit Sub
                        End If
                    End If
                End If

                'verifica si existen filtros activados, y has seleccionado al menos uno
                If Me.chkCambiarFiltrosDev.Checked = True Then
                    ' Only the first returns filter row is required, as for purchases.
                    If Me.cboFiltro1Dev.Text = Nothing Or Me.cboFiltroDato1Dev.Text = Nothing Or Me.cboFiltro1Dev.SelectedIndex < 0 Or Me.cboFiltroDato1Dev.SelectedIndex < 0 Then
                        mostrarMensaje("Debe Seleccionar por lo menos un filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End If
                End If

                ' Builds the same codes as the purchases branch, from the returns controls.
                If Me.chkCambiarAgrupacionDev.Checked = True Or Me.chkCambiarFiltrosDev.Checked = True Then
                    Dim canGroup1, canGroup2, canGroup3 As Byte
                    Dim canGroup1F, canGroup2F, canGroup3F As Byte
                    canGroup1 = 0 'CodigoTipoDato
                    canGroup2 = 0
                    canGroup3 = 0
                    canGroup1F = 0 'CodigoTipoDato
                    canGroup2F = 0
                    canGroup3F = 0
                    Dim Sucursal As Integer = 0
                    Dim Categoria As Integer = 0
                    Dim datoFiltro As Byte
                    Dim cboFiltro As ComboBox
                    Dim vlEvidencia As String
                    Dim vlCodigoEstado As String
                    Dim Usuario As Integer
                    Dim FacturaValida As Integer
                    Dim FiltroFinalizadoTemporal As String
                    Dim TotalTemporal As Integer

                    vlEvidencia = 2
                    Usuario = 0
                    FacturaValida = 2
                    vlCodigoEstado = "T"
                    FiltroFinalizadoTemporal = "T"
                    TotalTemporal = 2
                    datoFiltro = 0

                    ' Grouping codes use SelectedIndex + 1, with 0 meaning unused.
                    If Me.cboGrupo1Dev.SelectedIndex >= 0 Then canGroup1 = Me.cboGrupo1Dev.SelectedIndex + 1
                    If Me.cboGrupo2Dev.SelectedIndex >= 0 Then canGroup2 = Me.cboGrupo2Dev.SelectedIndex + 1
                    If Me.cboGrupo3Dev.SelectedIndex >= 0 Then canGroup3 = Me.cboGrupo3Dev.SelectedIndex + 1
                    If Me.cboFiltro1Dev.SelectedIndex >= 0 Then canGroup1F = Me.cboFiltro1Dev.SelectedIndex + 1
                    If Me.cboFiltro2Dev.SelectedIndex >= 0 Then canGroup2F = Me.cboFiltro2Dev.SelectedIndex + 1
                    If Me.cboFiltro3Dev.SelectedIndex >= 0 Then canGroup3F = Me.cboFiltro3Dev.SelectedIndex + 1

                    ' The loop and Case numbering must stay aligned with the items of the returns
                    ' filter combos, as in the purchases branch.
                    For contador As Integer = 1 To 3
                        If contador = 1 Then
                            datoFiltro = canGroup1F
                            cboFiltro = Me.cboFiltroDato1Dev
                        ElseIf contador = 2 Then
                            datoFiltro = canGroup2F
                            cboFiltro = Me.cboFiltroDato2Dev
                        ElseIf contador = 3 Then
                            datoFiltro = canGroup3F
                            cboFiltro = Me.cboFiltroDato3Dev
                        End If

                        ' Unmatched text or an unused row leaves the defaults set above.
                        Select Case datoFiltro

                            Case 1 'sucursal
                                Sucursal = cboFiltro.SelectedValue

                            Case 2 'categoria
                                Categoria = cboFiltro.SelectedValue

                            Case 3 'Evidencia Fiscal
                                If cboFiltro.Text = "Si" Then
                                    vlEvidencia = 1
                                ElseIf cboFiltro.Text = "No" Then
                                    vlEvidencia = 0
                                End If

                            Case 4 'usuario
                                Usuario = cboFiltro.SelectedValue

                            Case 5 'factura valida
                                If cboFiltro.Text = "Si" Then
                                    FacturaValida = 1
                                ElseIf cboFiltro.Text = "No" Then
                                    FacturaValida = 0
                                End If

                            Case 6 'estado
                                If cboFiltro.Text = "Unidad" Then
                                    vlCodigoEstado = "U"
                                ElseIf cboFiltro.Text = "Granel" Then
                                    vlCodigoEstado = "G"
                                ElseIf cboFiltro.Text = "Servicio" Then
                                    vlCodigoEstado = "S"
                                End If

                            Case 7 'estado
                                If cboFiltro.SelectedIndex >= 0 Then
                                    FiltroFinalizadoTemporal = cboFiltro.SelectedValue
                                Else
                                    FiltroFinalizadoTemporal = "T"
                                End If

                            Case 8 'Rango de Cantidad
                                If cboFiltro.Text = "Si" Then
                                    TotalTemporal = 1
                                ElseIf cboFiltro.Text = "No" Then
                                    TotalTemporal = 0
                                End If


                        End Select
                    Next


                    ' The date order is checked only after the filter values are built, so an
                    ' invalid range still passes through the loop before message 115 is shown.
                    If Me.dtpDevolFechaInicial.Value <= Me.dtpDevolFechaFinal.Value Then
                        'this.ParentForm,System.DateTime,String,String,String,System.DateTime,System.DateTime
                        If Me.reporteDevolucionesCompra(Me.ParentForm, lClsBase.FechaActual(lcnConexion, 2), cadenaCabecera, Titulo, CadenaPeriodo, Me.dtpDevolFechaInicial.Value, Me.dtpDevolFechaFinal.Value, lClsConfiguracionGeneral.prCodigoSucursal, Sucursal, "", canGroup1, canGroup2, canGroup3, Categoria, vlEvidencia, Usuario, FacturaValida, vlCodigoEstado, FiltroFinalizadoTemporal, TotalTemporal, Me.optDetalladoDev.Checked) = False Then
                            mostrarMensaje(7)
                        End If
                    Else
                        mostrarMensaje(115)
                        Me.dtpDevolFechaInicial.Focus()
                    End If
                Else
                    ' Without grouping or filters the range is checked first, and the method exits
                    ' on a reversed range.
                    If Me.dtpDevolFechaInicial.Value > Me.dtpDevolFechaFinal.Value Then
                        mostrarMensaje(115)
                        Me.dtpDevolFechaInicial.Focus()
                        Exit Sub
                    End If
                    If Me.optConcentradoCompras.Checked = True Then
                        ' Neutral values for every grouping and filter argument; only the layout
                        ' flag comes from optDetalladoDev.
                        If Me.reporteDevolucionesCompra(Me.ParentForm, lClsBase.FechaActual(lcnConexion, 2), cadenaCabecera, Titulo, CadenaPeriodo, Me.dtpDevolFechaInicial.Value, Me.dtpDevolFechaFinal.Value, lClsConfiguracionGeneral.prCodigoSucursal, 0, "", 0, 0, 0, 0, 2, 0, 2, "T", "T", 2, Me.optDetalladoDev.Checked) = False Then
                            mostrarMensaje(7)
                            Me.UseWaitCursor = False
                        End If
                    Else
                        If Me.reporteDevolucionesCompra(Me.ParentForm, lClsBase.FechaActual(lcnConexion, 2), cadenaCabecera, Titulo, CadenaPeriodo, Me.dtpDevolFechaInicial.Value, Me.dtpDevolFechaFinal.Value, lClsConfiguracionGeneral.prCodigoSucursal, 0, "", 0, 0, 0, 0, 2, 0, 2, "T", "T", 2, Me.optDetalladoDev.Checked) = False Then
                            mostrarMensaje(7)
                            Me.UseWaitCursor = False
                        End If
                    End If
                End If

            ElseIf Me.pnlListadoBonificacionesNC.Visible = True Then
                ' The bonuses branch validates grouping and filters first, then the dates, and
                ' also rejects a start date after the current date.
                Titulo = "Listado de Bonificaciones de Notas de Crédito"
                CadenaPeriodo = "Bonificaciones del " & Format(Me.dtpBonificacionesNCFechaInicial.Value, "dd/MMM/yyyy") & " Al " & Format(Me.dtpBonificacionesNCFechaFinal.Value, "dd/MMM/yyyy")

                If Me.chkCambiarAgrupacion.Checked = True Then
                    ' At least one bonuses grouping combo must have a selection.
                    If Me.cboGrupo1.SelectedIndex < 0 And Me.cboGrupo2.SelectedIndex < 0 And Me.cboGrupo3.SelectedIndex < 0 Then
                        mostrarMensaje("Debe Seleccionar por lo menos un tipo de agrupar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    Else
                        ' Same first-match duplicate rule: 1 vs 2, then 1 vs 3, then 2 vs 3, with
                        ' empty combos ignored.
                        If Me.cboGrupo1.SelectedIndex > -1 And Me.cboGrupo1.SelectedIndex = Me.cboGrupo2.SelectedIndex Then
                            canFilter = 2
                        ElseIf Me.cboGrupo1.SelectedIndex > -1 And Me.cboGrupo1.SelectedIndex = Me.cboGrupo3.SelectedIndex Then
                            canFilter = 3
                        ElseIf Me.cboGrupo2.SelectedIndex > -1 And Me.cboGrupo2.SelectedIndex = Me.cboGrupo3.SelectedIndex Then
                            canFilter = 3
                        End If
                        If canFilter > 0 Then
                            mostrarMensaje("No puede seleccionar el mismo agrupador", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            If canFilter = 2 Then
                                Me.cboGrupo2.Focus()
                            ElseIf canFilter = 3 Then
                                Me.cboGrupo3.Focus()
                            End If
                            Exit Sub
                        End If
                    End If
                End If

                'verifica si existen filtros activados, y has seleccionado al menos uno
                If Me.chkCambiarFiltros.Checked = True Then
                    ' The first bonuses filter row needs a type and a value.
                    If Me.cboFiltro1.Text = Nothing Or Me.cboFiltroDato1.Text = Nothing Or Me.cboFiltro1.SelectedIndex < 0 Or Me.cboFiltroDato1.SelectedIndex < 0 Then
                        mostrarMensaje("Debe Seleccionar por lo menos un filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End If
                End If

                ' Refresh only repaints the pickers; the values read next come from Value.
                Me.dtpBonificacionesNCFechaInicial.Refresh()
                Me.dtpBonificacionesNCFechaFinal.Refresh()

                ' Rebuilding the dates from year, month and day drops the time of day, so the
                ' comparison is by calendar day only. Example: a start of 10:30 and an end of
                ' 09:00 on the same day compare equal and are accepted.
                vFechaMínima = New Date(Me.dtpBonificacionesNCFechaInicial.Value.Year, Me.dtpBonificacionesNCFechaInicial.Value.Month, Me.dtpBonificacionesNCFechaInicial.Value.Day)
                vFechaMáxima = New Date(Me.dtpBonificacionesNCFechaFinal.Value.Year, Me.dtpBonificacionesNCFechaFinal.Value.Month, Me.dtpBonificacionesNCFechaFinal.Value.Day)

                ' A reversed range gives message 115; a start later than the date from FechaActual
                ' gives message 116. Both put focus on the start picker and exit.
                If vFechaMínima > vFechaMáxima Then
                    mostrarMensaje(115)
                    Me.dtpBonificacionesNCFechaInicial.Focus()
                    Exit Sub
                ElseIf vFechaMínima > lClsBase.FechaActual(lcnConexion, 2) Then
                    mostrarMensaje(116)
                    Me.dtpBonificacionesNCFechaInicial.Focus()
                    Exit Sub
                End If

                ' Uses the pickers' Text, so the caption follows each picker's display format, not
                ' the dd/MMM/yyyy pattern used by the other reports.
                archivoImagen = "Periodo del  " & dtpBonificacionesNCFechaInicial.Text & "  Al  " & dtpBonificacionesNCFechaFinal.Text
                ' The wait cursor is set before the report call. In this method it is cleared
                ' again only on a failed call or an exception.
                Me.UseWaitCursor = True 'para aparezca el cursor de espera

                If Me.chkCambiarAgrupacion.Checked = True Or Me.chkCambiarFiltros.Checked = True Then
                    ' Same code building as the purchases branch, from the bonuses controls.
                    Dim canGroup1, canGroup2, canGroup3 As Byte
                    Dim canGroup1F, canGroup2F, canGroup3F As Byte
                    canGroup1 = 0 'CodigoTipoDato
                    canGroup2 = 0
                    canGroup3 = 0
                    canGroup1F = 0 'CodigoTipoDato
                    canGroup2F = 0
                    canGroup3F = 0
                    Dim Sucursal As Integer = 0
                    Dim Categoria As Integer = 0
                    Dim datoFiltro As Byte
                    Dim cboFiltro As ComboBox
                    Dim vlEvidencia As String
                    Dim vlCodigoEstado As String
                    Dim Usuario As Integer
                    Dim FacturaValida As Integer
                    Dim FiltroFinalizadoTemporal As String
                    Dim TotalTemporal As Integer

                    vlEvidencia = 2
                    Usuario = 0
                    FacturaValida = 2
                    vlCodigoEstado = "T"
                    FiltroFinalizadoTemporal = "T"
                    TotalTemporal = 2
                    datoFiltro = 0

                    ' Grouping codes use SelectedIndex + 1, with 0 meaning unused.
                    If Me.cboGrupo1.SelectedIndex >= 0 Then canGroup1 = Me.cboGrupo1.SelectedIndex + 1
                    If Me.cboGrupo2.SelectedIndex >= 0 Then canGroup2 = Me.cboGrupo2.SelectedIndex + 1
                    If Me.cboGrupo3.SelectedIndex >= 0 Then canGroup3 = Me.cboGrupo3.SelectedIndex + 1
                    If Me.cboFiltro1.SelectedIndex >= 0 Then canGroup1F = Me.cboFiltro1.SelectedIndex + 1
                    If Me.cboFiltro2.SelectedIndex >= 0 Then canGroup2F = Me.cboFiltro2.SelectedIndex + 1
                    If Me.cboFiltro3.SelectedIndex >= 0 Then canGroup3F = Me.cboFiltro3.SelectedIndex + 1

                    ' Each filter row is paired with its value combo (cboFiltroDato1 to 3).
                    For contador As Integer = 1 To 3
                        If contador = 1 Then
                            datoFiltro = canGroup1F
                            cboFiltro = Me.cboFiltroDato1
                        ElseIf contador = 2 Then
                            datoFiltro = canGroup2F
                            cboFiltro = Me.cboFiltroDato2
                        ElseIf contador = 3 Then
                            datoFiltro = canGroup3F
                            cboFiltro = Me.cboFiltroDato3
                        End If

                        ' A later row with the same filter type overwrites an earlier one.
                        Select Case datoFiltro

                            Case 1 'sucursal
                                Sucursal = cboFiltro.SelectedValue

                            Case 2 'categoria
                                Categoria = cboFiltro.SelectedValue

                            Case 3 'Evidencia Fiscal
                                If cboFiltro.Text = "Si" Then
                                    vlEvidencia = 1
                                ElseIf cboFiltro.Text = "No" Then
                                    vlEvidencia = 0
                                End If

                            Case 4 'usuario
                                Usuario = cboFiltro.SelectedValue

                            Case 5 'factura valida
                                If cboFiltro.Text = "Si" Then
                                    FacturaValida = 1
                                ElseIf cboFiltro.Text = "No" Then
                                    FacturaValida = 0
                                End If

                            Case 6 'estado
                                If cboFiltro.Text = "Unidad" Then
                                    vlCodigoEstado = "U"
                                ElseIf cboFiltro.Text = "Granel" Then
                                    vlCodigoEstado = "G"
                                ElseIf cboFiltro.Text = "Servicio" Then
                                    vlCodigoEstado = "S"
                                End If

                            Case 7 'estado
                                If cboFiltro.SelectedIndex >= 0 Then
                                    FiltroFinalizadoTemporal = cboFiltro.SelectedValue
                                Else
                                    FiltroFinalizadoTemporal = "T"
                                End If

                            Case 8 'Rango de Cantidad
                                If cboFiltro.Text = "Si" Then
                                    TotalTemporal = 1
                                ElseIf cboFiltro.Text = "No" Then
                                    TotalTemporal = 0
                                End If


                        End Select
                    Next
                    ' Argument order differs from the other reports: the truncated dates come
                    ' first, then the header, the server date and the period caption. Sucursal and
                    ' Categoria follow the grouping codes, and no empty-string argument is passed.
                    ' False shows message 7, clears the cursor and exits.
                    If Me.ReporteBonificacionesVista(Me.ParentForm, vFechaMínima, vFechaMáxima, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, 2), archivoImagen, canGroup1, canGroup2, canGroup3, Sucursal, Categoria, vlEvidencia, Usuario, FacturaValida, vlCodigoEstado, FiltroFinalizadoTemporal, TotalTemporal, Me.optDetallado.Checked) = False Then
                        mostrarMensaje(7)
                        Me.UseWaitCursor = False
                        Exit Sub
                    End If

                Else
                    If Me.optConcentrado.Checked = True Then
                        ' Five zeros fill the three grouping codes, the branch and the category,
                        ' followed by the same neutral filter values as elsewhere.
                        If Me.ReporteBonificacionesVista(Me.ParentForm, vFechaMínima, vFechaMáxima, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, 2), archivoImagen, 0, 0, 0, 0, 0, 2, 0, 2, "T", "T", 2, Me.optDetallado.Checked) = False Then
                            mostrarMensaje(7)
                            Me.UseWaitCursor = False
                            Exit Sub
                        End If
                    Else
                        If Me.ReporteBonificacionesVista(Me.ParentForm, vFechaMínima, vFechaMáxima, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, 2), archivoImagen, 0, 0, 0, 0, 0, 2, 0, 2, "T", "T", 2, Me.optDetallado.Checked) = False Then
                            mostrarMensaje(7)
                            Me.UseWaitCursor = False
                            Exit Sub
                        End If
                    End If
                End If

            ElseIf Me.pnlListadoPedidos.Visible = True Then    'Listado de Pedidos
                ' The orders branch checks the range first and builds nothing for a reversed
                ' range.
                If Me.dtpPedidosFechaInicial.Value <= Me.dtpPedidosFechaFinal.Value Then
                    Titulo = "Listado de Pedidos"
                    CadenaPeriodo = "Pedidos del  " & Format(Me.dtpPedidosFechaInicial.Value, "dd/MMM/yyyy") & " Al " & Format(Me.dtpPedidosFechaFinal.Value, "dd/MMM/yyyy")
                    ' Supplier text, status code, grouping flag and layout code for the orders
                    ' reports; the supplier stays empty when no supplier filter is used.
                    Dim vgParametro1 As String = ""
                    Dim vgParametro4 As Byte = 1
                    Dim vgParametro3 As Boolean = False
                    Dim vgParametro2 As Byte

                    ' ElseIf makes supplier filtering and grouping exclusive: with the filter
                    ' checked, the grouping checkbox is ignored and vgParametro3 stays False.
                    If Me.chkFiltraPedidos.Checked = True Then
                        vgParametro1 = Me.cboPedidosProveedores.Text
                    ElseIf Me.chkAgruparPedidos.Checked = True Then
                        vgParametro3 = True
                    End If

                    ' Status code: 1 for the first option, 2 for the second, 0 when neither is
                    ' checked.
                    If Me.rbPedidosVigentes.Checked = True Then
                        vgParametro2 = 1
                    ElseIf Me.rbPedidosSurtidos.Checked = True Then
                        vgParametro2 = 2
                    Else
                        vgParametro2 = 0
                    End If

                    ' Layout code: 1 for detailed and 2 otherwise. Only the detailed call reads
                    ' it; the summary call passes a literal 2.
                    If Me.optDetalladoPedidos.Checked Then
                        vgParametro4 = 1
                    Else
                        vgParametro4 = 2
                    End If

                    If Me.optDetalladoPedidos.Checked Then
                        ' The detailed layout goes to a separate report method with the same
                        ' argument order. False shows message 7, clears the cursor and exits.
                        If Me.reportePedidosVistaDetallado(Me.ParentForm, lClsBase.FechaActual(lcnConexion, 2), cadenaCabecera, Titulo, CadenaPeriodo, Me.dtpPedidosFechaInicial.Value, Me.dtpPedidosFechaFinal.Value, lClsConfiguracionGeneral.prCodigoSucursal, vgParametro1, vgParametro3, vgParametro2, vgParametro4) = False Then
                            mostrarMensaje(7)
                            Me.UseWaitCursor = False
                            Exit Sub
                        End If

                    Else
                        ' Summary layout: the same inputs, with layout code 2 fixed.
                        If Me.reportePedidosVista(Me.ParentForm, lClsBase.FechaActual(lcnConexion, 2), cadenaCabecera, Titulo, CadenaPeriodo, Me.dtpPedidosFechaInicial.Value, Me.dtpPedidosFechaFinal.Value, lClsConfiguracionGeneral.prCodigoSucursal, vgParametro1, vgParametro3, vgParametro2, 2) = False Then
                            mostrarMensaje(7)
                            Me.UseWaitCursor = False
                            Exit Sub
                        End If
                    End If

                Else
                    ' A reversed orders range shows message 115 and focuses the start picker.
                    mostrarMensaje(115)
                    Me.dtpPedidosFechaInicial.Focus()
                End If

            End If
        Catch ex As Exception
            ' Clears the wait cursor before rethrowing, so the form does not stay busy. The caller
            ' receives the Spanish message, with the original exception as InnerException.
            Me.UseWaitCursor = False
            Throw New Exception("Error al tratar de Imprimir", ex)
        End Try
    End Sub

#End Region

End Class
