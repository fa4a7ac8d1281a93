' Builds and opens the sales-related reports of this form, choosing the report by which panel is
' currently visible. Imprimir tests the panels in a fixed order and handles only the first visible
' one. For that panel it checks the user's grouping, filter and period choices, turns combo
' indexes and radio buttons into numeric or letter codes, and builds a header line that describes
' the period. It then passes everything to a report function and shows the report error message
' when that function returns False. Date ranges are compared with the current date-time read
' through lcnConexion, so neither end may lie in the future. A wait cursor is shown while a report
' is built, the Finally block clears it on every exit, and any exception is rethrown wrapped in
' one general error.
Imports ProyectoBase.ClaseBase
Imports BelvoVio.ModuloCatalogos.CatalogoProductos
Imports BelvoVio.ModuloVentas.clsVentas
Partial Public Class cajFrmRptVentas
    Inherits cnfFrmBase

#Region "Impresiones"
    ''' <summary>
    ''' Entry point for printing from this form. It takes no arguments and reads all its input from
    ''' the form's controls. Every validation failure shows a message, moves focus to the offending
    ''' control where there is one, and leaves with Exit Sub, so no report is produced for that
    ''' request.
    ''' </summary>
    Public Sub Imprimir()
        Try
            ' Both range dates start as a placeholder and are overwritten from the visible panel's
            ' pickers before any date check or report call uses them. vLineaFecha becomes the
            ' period text printed in the report header.
            Dim vDataFechaInicial As Date = New Date(1900, 1, 1) : Dim vDataFechaFinal As Date = New Date(1900, 1, 1) : Dim vLineaFecha As String = ""
            ' Holds which grouping combo caused a duplicate: 0 means none, 2 means the second
            ' combo and 3 means the third. The value is used only to choose which combo gets focus
            ' after the error message.
            Dim vLineStatusAgrupa As Short = 0 '------------linea de estado agrupador
            ' The panels are tested in this order, and only the first visible one is handled. If
            ' two panels were visible at once, the later one would be ignored.
            If pnlListadoVentas.Visible = True Then
                ' Set to 1 only when the net-sales box is checked. It is passed as the last
                ' argument to each of the three sales report calls below.
                Dim vVentaNeta As Byte = 0 '-------------------1 Muestra la informacion menos las devoluciones--------
                If chkVentasNetas.Checked = True Then vVentaNeta = 1

                '----------------------------------asigna valores el control
                If chkCambiarAgrupacion.Checked = True Then
                    ' When custom grouping is on, at least one of the three grouping combos must
                    ' have a selection. An index below 0 means nothing is selected.
                    If cboGrupo1.SelectedIndex < 0 And cboGrupo2.SelectedIndex < 0 And cboGrupo3.SelectedIndex < 0 Then
                        mostrarMensaje("Debe Seleccionar por lo menos un tipo de agrupar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End If
                    '---------------------------------chequea que no seleccione el mismo agrupador
                    If cboGrupo1.SelectedIndex > -1 And cboGrupo1.SelectedIndex = cboGrupo2.SelectedIndex Then
                        ' Each duplicate test first requires the left combo to have a selection,
                        ' so two empty combos (both -1) never count as equal. Only the first
                        ' matching pair is reported. For example, if grouping 1 and grouping 2
                        ' both have index 0, the status becomes 2, and a clash between grouping 2
                        ' and grouping 3 is then not checked.
                        vLineStatusAgrupa = 2
                    ElseIf cboGrupo1.SelectedIndex > -1 And cboGrupo1.SelectedIndex = cboGrupo3.SelectedIndex Then
                        vLineStatusAgrupa = 3
                    ElseIf cboGrupo2.SelectedIndex > -1 And cboGrupo2.SelectedIndex = cboGrupo3.SelectedIndex Then
                        vLineStatusAgrupa = 3
                    End If
                    '---------------------------------------------------------------------
                    If vLineStatusAgrupa > 0 Then
                        mostrarMensaje("No puede seleccionar el mismo agrupador", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        ' Moves focus to the later combo of the duplicated pair so the user
                        ' changes that one. Here a single-line If/Else If chain is used, so status
                        ' 3 falls through to the second test.
                        If vLineStatusAgrupa = 2 Then cboGrupo2.Focus() Else If vLineStatusAgrupa = 3 Then cboGrupo3.Focus()
                        Exit Sub
                    End If
                End If

                ' Only the first filter slot is required when custom filters are on. Both the
                ' filter type and its data value must be chosen, as text and as a selected index.
                ' Slots 2 and 3 may stay empty.
                If chkCambiarFiltros.Checked = True Then
                    If cboFiltro1.Text = Nothing Or cboFiltroDato1.Text = Nothing Or (cboFiltro1.SelectedIndex < 0 Or cboFiltroDato1.SelectedIndex < 0) Then
                        mostrarMensaje("Debe Seleccionar por lo menos un filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End If
                End If
                '--------------------------------------

                dtpVentasFechaInicial.Refresh() : dtpVentasFechaFinal.Refresh()
                ' Rebuilding the date from Year, Month and Day drops the picker's time of day, so
                ' each bound is that day at midnight. Because of this, a picker set to today never
                ' compares as later than the current date-time read below.
                vDataFechaInicial = New Date(dtpVentasFechaInicial.Value.Year, dtpVentasFechaInicial.Value.Month, dtpVentasFechaInicial.Value.Day)
                vDataFechaFinal = New Date(dtpVentasFechaFinal.Value.Year, dtpVentasFechaFinal.Value.Month, dtpVentasFechaFinal.Value.Day)

                If vDataFechaInicial > vDataFechaFinal Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA)
                    dtpVentasFechaInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaInicial > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA_SERVIDOR)
                    dtpVentasFechaInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaFinal > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_FINAL_INCORRECTA_SERVIDOR)
                    dtpVentasFechaFinal.Focus()
                    Exit Sub
                End If
                ' The header uses the pickers' displayed Text, so its date format follows the
                ' picker format rather than the truncated Date values.
                vLineaFecha = "Periodo del  " & dtpVentasFechaInicial.Text & "  Al  " & dtpVentasFechaFinal.Text
                ' The wait cursor stays on until the report call returns. If the call fails, the
                ' early Exit Sub skips the reset that follows, but the Finally block clears the
                ' cursor anyway.
                Me.UseWaitCursor = True '------icono de espera

                ' Either checkbox sends the request to the configurable report, which receives
                ' grouping and filter codes. Otherwise the concentrated or detailed fixed report
                ' is chosen by the radio options.
                If chkCambiarAgrupacion.Checked = True Or chkCambiarFiltros.Checked = True Then
                    ' Grouping and filter codes are Bytes where 0 means "not used", and any other
                    ' value is the combo index plus one. The filter values below start at "no
                    ' filter" defaults: 0 for numeric keys, 2 for the yes/no flags (neither yes
                    ' nor no) and "T" for the letter codes. A filter slot therefore only replaces
                    ' the default that matches its type.
                    Dim vGrupo1 As Byte = 0 : Dim vGrupo2 As Byte = 0 : Dim vGrupo3 As Byte = 0 : Dim vFiltro1 As Byte = 0 : Dim vFiltro2 As Byte = 0 : Dim vFiltro3 As Byte = 0
                    '---------------------------------declaracion de variables de filtado por producto,sucursal, 
                    Dim vAlmacen As Integer = 0 : Dim vCodigoProducto As Integer = 0 : Dim vEsLote As String = 2 : Dim vCategoria As Integer = 0 : Dim vEstado As Integer = 2
                    ' Each of these letter codes keeps "T" unless a filter slot of type 6, 7 or 8
                    ' changes it.
                    Dim vTipoPrecio As String = "T" : Dim vFormaPago As String = "T" : Dim vCodigoUsuario As String = "T" : Dim vVerFechaVence As Integer = 2
                    '----------------------------------
                    Dim vLineFiltro As Byte = 0 : Dim vComboControl As ComboBox
                    ' Example: a grouping combo with index 2 gives code 3. A combo with no
                    ' selection leaves its code at 0.
                    If cboGrupo1.SelectedIndex >= 0 Then vGrupo1 = cboGrupo1.SelectedIndex + 1
                    If cboGrupo2.SelectedIndex >= 0 Then vGrupo2 = cboGrupo2.SelectedIndex + 1
                    If cboGrupo3.SelectedIndex >= 0 Then vGrupo3 = cboGrupo3.SelectedIndex + 1
                    ' Filter type codes follow the same rule, index plus one. The matching data
                    ' value is read from the paired cboFiltroDato combo in the loop below.
                    If cboFiltro1.SelectedIndex >= 0 Then vFiltro1 = cboFiltro1.SelectedIndex + 1
                    If cboFiltro2.SelectedIndex >= 0 Then vFiltro2 = cboFiltro2.SelectedIndex + 1
                    If cboFiltro3.SelectedIndex >= 0 Then vFiltro3 = cboFiltro3.SelectedIndex + 1
                    '----------------------------------------------------------------
                    For vIndiceFiltro As Integer = 1 To 3
                        ' Pairs each filter slot with its own data combo. vComboControl is
                        ' reassigned on every pass, so each pass reads only its own slot.
                        If vIndiceFiltro = 1 Then
                            vLineFiltro = vFiltro1 : vComboControl = cboFiltroDato1
                        ElseIf vIndiceFiltro = 2 Then
                            vLineFiltro = vFiltro2 : vComboControl = cboFiltroDato2
                        ElseIf vIndiceFiltro = 3 Then
                            vLineFiltro = vFiltro3 : vComboControl = cboFiltroDato3
                        End If
                        ' The type code decides which variable the slot's data value fills. Code 0
                        ' (an empty slot) matches no case and changes nothing. If two slots use
                        ' the same type, the later slot's value wins. For example, slot 1 and slot
                        ' 3 both set to code 1 leave vAlmacen with slot 3's value.
                        Select Case vLineFiltro
                            Case 1 '-------------------------
                                ' Key-based filters (codes 1, 2, 4 and 8) take the combo's
                                ' SelectedValue and convert it implicitly to the target variable's
                                ' type.
                                vAlmacen = vComboControl.SelectedValue
                            Case 2 '-------------------------
                                vCodigoProducto = vComboControl.SelectedValue
                            Case 3 '-------------------------
                                ' Yes/no filters compare the displayed text with "Si" or "No" and
                                ' store 1 or 0. Any other text keeps the default 2. vEsLote is a
                                ' String, so it holds these numbers as text.
                                If vComboControl.Text = "Si" Then vEsLote = 1 Else If vComboControl.Text = "No" Then vEsLote = 0
                            Case 4 '-------------------------
                                vCategoria = vComboControl.SelectedValue
                            Case 5 '-------------------------
                                If vComboControl.Text = "Si" Then vEstado = 1 Else If vComboControl.Text = "No" Then vEstado = 0
                            Case 6 '-------------------------
                                ' Price type is mapped from display text to a single letter:
                                ' "Unidad" to U, "Granel" to G and "Servicio" to S. Unrecognised
                                ' text keeps "T".
                                If vComboControl.Text = "Unidad" Then vTipoPrecio = "U" Else If vComboControl.Text = "Granel" Then vTipoPrecio = "G" Else If vComboControl.Text = "Servicio" Then vTipoPrecio = "S"
                            Case 7 '------------------------------
                                ' Payment type text is mapped to C or R. The comparison is exact,
                                ' so the accented "Crédito" must match the combo text character
                                ' for character.
                                If vComboControl.Text = "Contado" Then vFormaPago = "C" Else If vComboControl.Text = "Crédito" Then vFormaPago = "R"
                            Case 8 '------------------------------
                                ' The user filter keeps the SelectedValue as a String, unlike the
                                ' other key filters, which become Integers.
                                vCodigoUsuario = vComboControl.SelectedValue
                            Case 9 '----------------------------
                                ' The expiry-date flag follows the same Si/No to 1/0 rule, with 2
                                ' left when neither matches.
                                If vComboControl.Text = "Si" Then vVerFechaVence = 1 Else If vComboControl.Text = "No" Then vVerFechaVence = 0

                        End Select
                    Next
                    '-------------------------------------
                    If ReporteVentasVista(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, vGrupo1, vGrupo2, vGrupo3, vAlmacen, vCodigoProducto, vEsLote, vCategoria, vEstado, vTipoPrecio, vFormaPago, vCodigoUsuario, vVerFechaVence, optDetallado.Checked, vVentaNeta) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                    '------------------------------------------------------------------------------------------------------------
                ElseIf optConcentrado.Checked = True Then
                    ' Without custom grouping or filters, the concentrated option selects this
                    ' summary report. It receives only the period, header data and the net-sales
                    ' flag.
                    If ReporteVentas(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, vVentaNeta) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub

                Else
                    ' Any other state of the radio options falls to the detailed report, which has
                    ' the same argument list as the summary one.
                    If ReporteVentasDetalle(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, vVentaNeta) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub

                End If
                ' Reached only when the chosen report call succeeded. On failure the Finally block
                ' performs this reset.
                Me.UseWaitCursor = False '------icono de espera

            ElseIf pnlListadoDevoluciones.Visible = True Then
                ' The devolutions panel repeats the sales checks on its own Dev controls: at least
                ' one grouping, no duplicate grouping, and a complete first filter slot. Every
                ' variant here is printed by ReporteDevoluciones, and there is no net-sales flag.
                If chkCambiarAgrupacionDev.Checked = True Then
                    ' As on the sales panel, a combo with index below 0 counts as having nothing
                    ' selected.
                    If cboAgrupa1Dev.SelectedIndex < 0 And cboAgrupa2Dev.SelectedIndex < 0 And cboAgrupa3Dev.SelectedIndex < 0 Then
                        mostrarMensaje("Debe Seleccionar por lo menos un tipo de agrupar", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End If
                    '---------------------------------chequea que no seleccione el mismo agrupador
                    If cboAgrupa1Dev.SelectedIndex > -1 And cboAgrupa1Dev.SelectedIndex = cboAgrupa2Dev.SelectedIndex Then
                        vLineStatusAgrupa = 2
                    ElseIf cboAgrupa1Dev.SelectedIndex > -1 And cboAgrupa1Dev.SelectedIndex = cboAgrupa3Dev.SelectedIndex Then
                        vLineStatusAgrupa = 3
                    ElseIf cboAgrupa2Dev.SelectedIndex > -1 And cboAgrupa2Dev.SelectedIndex = cboAgrupa3Dev.SelectedIndex Then
                        vLineStatusAgrupa = 3
                    End If
                    '---------------------------------------------------------------------
                    If vLineStatusAgrupa > 0 Then
                        mostrarMensaje("No puede seleccionar el mismo agrupador", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        ' Focus goes to the later combo of the duplicated pair, as in the sales
                        ' panel.
                        If vLineStatusAgrupa = 2 Then cboAgrupa2Dev.Focus() Else If vLineStatusAgrupa = 3 Then cboAgrupa3Dev.Focus()
                        Exit Sub
                    End If
                End If
                If chkCambiarFiltrosDev.Checked = True Then
                    ' Only the first Dev filter slot is mandatory, and it needs both a type and a
                    ' data value.
                    If cboFiltro1Dev.Text = Nothing Or cboFiltroDato1Dev.Text = Nothing Or (cboFiltro1Dev.SelectedIndex < 0 Or cboFiltroDato1Dev.SelectedIndex < 0) Then
                        mostrarMensaje("Debe Seleccionar por lo menos un filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End If
                End If
                '--------------------------------------
                dtpDevFechaFinal.Refresh() : dtpDevFechaInicial.Refresh()
                ' Truncated to midnight in the same way as the sales dates, so a range ending
                ' today passes the future-date check.
                vDataFechaInicial = New Date(dtpDevFechaInicial.Value.Year, dtpDevFechaInicial.Value.Month, dtpDevFechaInicial.Value.Day)
                vDataFechaFinal = New Date(dtpDevFechaFinal.Value.Year, dtpDevFechaFinal.Value.Month, dtpDevFechaFinal.Value.Day)
                If vDataFechaInicial > vDataFechaFinal Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA)
                    dtpDevFechaInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaInicial > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA_SERVIDOR)
                    dtpDevFechaInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaFinal > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_FINAL_INCORRECTA_SERVIDOR)
                    dtpDevFechaFinal.Focus()
                    Exit Sub
                End If
                vLineaFecha = "Periodo del  " & dtpDevFechaInicial.Text & "  Al  " & dtpDevFechaFinal.Text

                Me.UseWaitCursor = True '------icono de espera
                ' Here the same code scheme is used as for sales: index plus one for grouping and
                ' filter types, 0 for unused, 2 for unset yes/no flags and "T" for unset letter
                ' codes.
                If chkCambiarAgrupacionDev.Checked = True Or chkCambiarFiltrosDev.Checked = True Then
                    Dim vGrupo1 As Byte = 0 : Dim vGrupo2 As Byte = 0 : Dim vGrupo3 As Byte = 0 : Dim vFiltro1 As Byte = 0 : Dim vFiltro2 As Byte = 0 : Dim vFiltro3 As Byte = 0
                    Dim vAlmacen As Integer = 0 : Dim vCodigoProducto As Integer = 0 : Dim vEsLote As String = 2 : Dim vCategoria As Integer = 0 : Dim vEstado As Integer = 2
                    Dim vTipoPrecio As String = "T" : Dim vFormaPago As String = "T" : Dim vCodigoUsuario As String = "T" : Dim vVerFechaVence As Integer = 2
                    Dim vLineFiltro As Byte = 0 : Dim vComboControl As ComboBox
                    ' Example: cboAgrupa2Dev at index 1 gives vGrupo2 = 2.
                    If cboAgrupa1Dev.SelectedIndex >= 0 Then vGrupo1 = cboAgrupa1Dev.SelectedIndex + 1
                    If cboAgrupa2Dev.SelectedIndex >= 0 Then vGrupo2 = cboAgrupa2Dev.SelectedIndex + 1
                    If cboAgrupa3Dev.SelectedIndex >= 0 Then vGrupo3 = cboAgrupa3Dev.SelectedIndex + 1
                    If cboFiltro1Dev.SelectedIndex >= 0 Then vFiltro1 = cboFiltro1Dev.SelectedIndex + 1
                    If cboFiltro2Dev.SelectedIndex >= 0 Then vFiltro2 = cboFiltro2Dev.SelectedIndex + 1
                    If cboFiltro3Dev.SelectedIndex >= 0 Then vFiltro3 = cboFiltro3Dev.SelectedIndex + 1
                    For vIndiceFiltro As Integer = 1 To 3
                        If vIndiceFiltro = 1 Then
                            vLineFiltro = vFiltro1 : vComboControl = cboFiltroDato1Dev
                        ElseIf vIndiceFiltro = 2 Then
                            vLineFiltro = vFiltro2 : vComboControl = cboFiltroDato2Dev
                        ElseIf vIndiceFiltro = 3 Then
                            vLineFiltro = vFiltro3 : vComboControl = cboFiltroDato3Dev
                        End If
                        ' Same type-code-to-variable mapping as the sales loop. The trailing
                        ' numbers in the comments mirror the case codes.
                        Select Case vLineFiltro
                            Case 1 '-------------------------
                                vAlmacen = vComboControl.SelectedValue '1
                            Case 2 '-------------------------
                                vCodigoProducto = vComboControl.SelectedValue '2
                            Case 3 '-------------------------
                                If vComboControl.Text = "Si" Then vEsLote = 1 Else If vComboControl.Text = "No" Then vEsLote = 0 '3
                            Case 4 '-------------------------
                                vCategoria = vComboControl.SelectedValue '4
                            Case 5 '-------------------------
                                If vComboControl.Text = "Si" Then vEstado = 1 Else If vComboControl.Text = "No" Then vEstado = 0 '5
                            Case 6 '-------------------------
                                If vComboControl.Text = "Unidad" Then vTipoPrecio = "U" Else If vComboControl.Text = "Granel" Then vTipoPrecio = "G" Else If vComboControl.Text = "Servicio" Then vTipoPrecio = "S" '6
                            Case 7 '------------------------------
                                If vComboControl.Text = "Contado" Then vFormaPago = "C" Else If vComboControl.Text = "Crédito" Then vFormaPago = "R" '7
                            Case 8 '------------------------------
                                vCodigoUsuario = vComboControl.SelectedValue '8
                            Case 9 '----------------------------
                                If vComboControl.Text = "Si" Then vVerFechaVence = 1 Else If vComboControl.Text = "No" Then vVerFechaVence = 0 '9

                        End Select
                    Next
                    ' The configurable devolutions call passes the grouping and filter codes in
                    ' the same order as the sales view report. It uses the detailed option to
                    ' choose between the detailed and summary layouts.
                    If ReporteDevoluciones(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, "", vGrupo1, vGrupo2, vGrupo3, vAlmacen, vCodigoProducto, vEsLote, vCategoria, vEstado, vTipoPrecio, vFormaPago, vCodigoUsuario, vVerFechaVence, optDetalladoDev.Checked) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                    Me.UseWaitCursor = False '------icono de espera

                ElseIf optConcentradoDev.Checked = True Then '-----reporte de devoluciones totales
                    ' The fixed devolutions variants pass the "no filter" values: zeros for
                    ' grouping and keys, 2 for each yes/no flag and "T" for each letter code. On
                    ' failure this line also clears the wait cursor before leaving.
                    If ReporteDevoluciones(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, "", 0, 0, 0, 0, 0, 2, 0, 2, "T", "T", "T", 2, optDetalladoDev.Checked) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Me.UseWaitCursor = False : Exit Sub
                Else
                    ' This branch makes the same call as the concentrated branch above. The layout
                    ' is still chosen inside the call through optDetalladoDev.Checked.
                    If ReporteDevoluciones(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, "", 0, 0, 0, 0, 0, 2, 0, 2, "T", "T", "T", 2, optDetalladoDev.Checked) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                End If

            ElseIf pnlServiciosElectronicos.Visible = True Then

                ' vTAEComision is given no starting value, so it keeps the Integer default of 0
                ' when none of the three service-type radio buttons below is checked.
                Dim vTAEProveedor As Integer = 0, vTAEComision As Integer
                Dim vServiciosElectronicos As Integer = 0
                Dim vFechaFinal As Date = lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora)

                '-----------------------
                dtpSEFinal.Refresh() : dtpSEInicial.Refresh()
                ' The electronic-services range is truncated to midnight and checked against the
                ' current date-time, like the other panels.
                vDataFechaInicial = New Date(dtpSEInicial.Value.Year, dtpSEInicial.Value.Month, dtpSEInicial.Value.Day)
                vDataFechaFinal = New Date(dtpSEFinal.Value.Year, dtpSEFinal.Value.Month, dtpSEFinal.Value.Day)

                If vDataFechaInicial > vDataFechaFinal Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA)
                    dtpSEInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaInicial > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA_SERVIDOR)
                    dtpSEInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaFinal > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_FINAL_INCORRECTA_SERVIDOR)
                    dtpSEFinal.Focus()
                    Exit Sub
                End If

                vLineaFecha = "Periodo del  " & dtpSEInicial.Text & "  Al  " & dtpSEFinal.Text
                Me.UseWaitCursor = True '------icono de espera

                ' The service type becomes 1, 2 or 3 according to which radio button is checked,
                ' and it is passed as the last argument of the report call.
                If rbSETAE.Checked Then
                    vTAEComision = 1
                ElseIf rbSEPagoEmpresas.Checked Then
                    vTAEComision = 2
                ElseIf rbSEAmbos.Checked Then
                    vTAEComision = 3
                End If


                ' The provider index gives two codes. The first is the index plus one for indexes
                ' 0 to 4. The second is 1, 2 and 4 for the first three providers and -1 for the
                ' last two. The provider's name is appended to the header line. With no selection
                ' (-1), both codes are 0 and the header says all providers. Any index above 4
                ' leaves both codes at 0 and adds no suffix.
                Select Case cboProveedoresTAE.SelectedIndex
                    Case 0
                        vTAEProveedor = 1
                        vServiciosElectronicos = 1
                        vLineaFecha += " - PAGATODO"
                    Case 1
                        vTAEProveedor = 2
                        vServiciosElectronicos = 2
                        vLineaFecha += " - LDI"
                    Case 2
                        vTAEProveedor = 3
                        vServiciosElectronicos = 4
                        vLineaFecha += " - AKINET"
                    Case 3
                        vTAEProveedor = 4
                        vServiciosElectronicos = -1
                        vLineaFecha += " - GERCO CEL"
                    Case 4
                        vTAEProveedor = 5
                        vServiciosElectronicos = -1
                        vLineaFecha += " - SERVYTAE"
                    Case -1
                        vTAEProveedor = 0
                        vServiciosElectronicos = 0
                        vLineaFecha += " - TODOS LOS PROVEEDORES"
                End Select

                ' The report receives both provider codes and the service type, with the header
                ' line already carrying the provider suffix.
                If ReporteServiciosElectronicos(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vTAEProveedor, vServiciosElectronicos, vLineaFecha, vTAEComision) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub

                Me.UseWaitCursor = False '------icono de espera

            ElseIf pnlVentasUtilidad.Visible = True Then
                ' The current date-time is read once here and passed as the print date of the
                ' sales-and-profit report.
                Dim vFechaConsulta As Date = lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora)
                dtpUtilFechaFinal.Refresh() : dtpUtilFechaInicial.Refresh()
                vDataFechaInicial = New Date(dtpUtilFechaInicial.Value.Year, dtpUtilFechaInicial.Value.Month, dtpUtilFechaInicial.Value.Day)
                vDataFechaFinal = New Date(dtpUtilFechaFinal.Value.Year, dtpUtilFechaFinal.Value.Month, dtpUtilFechaFinal.Value.Day)

                ' Only the sales-and-profit variant checks the picker range. The expense variant
                ' below uses a month and year instead of the pickers.
                If rdbReporteVentasUtilidad.Checked Then
                    If vDataFechaInicial > vDataFechaFinal Then
                        mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA)
                        dtpUtilFechaInicial.Focus()
                        Exit Sub
                    ElseIf vDataFechaInicial > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                        mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA_SERVIDOR)
                        dtpUtilFechaInicial.Focus()
                        Exit Sub
                    ElseIf vDataFechaFinal > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                        mostrarMensaje(MENSAJE.FECHA_FINAL_INCORRECTA_SERVIDOR)
                        dtpUtilFechaFinal.Focus()
                        Exit Sub
                    End If


                    vLineaFecha = "Periodo del  " & dtpUtilFechaInicial.Text & "  Al  " & dtpUtilFechaFinal.Text
                    Me.UseWaitCursor = True '------icono de espera
                    ' Here the pickers' Value is passed directly, time of day included, rather
                    ' than the truncated vDataFecha dates that were validated above.
                    If Not ReporteVentasyUtilidades(2, ParentForm, vLineaFecha, vFechaConsulta, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", dtpUtilFechaInicial.Value, dtpUtilFechaFinal.Value) Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                End If

                ' The expense report works on a calendar month chosen by combo and year text, not
                ' on the date pickers.
                If rdbReporteGastos.Checked = True Then


                    Dim vConsultaFecha As Date = lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora)

                    ' The month number is the combo index plus one. It is computed before the
                    ' check below, but a missing selection (index -1, month 0) exits before the
                    ' value is used.
                    Dim vMes As Integer = cboVUMes.SelectedIndex + 1
                    Dim vAnoAsString As String = txtAnoConfiguracionGastos.Text
                    Dim vCodigoUsuario As String = ""

                    ' The year text and a month selection are both required here.
                    If txtAnoConfiguracionGastos.Text.Trim.Length() = 0 Or cboVUMes.SelectedIndex < 0 Then
                        ' Focus goes to the year box even when it is the month that is missing.
                        txtAnoConfiguracionGastos.Focus()
                        mostrarMensaje("Seleccione un periodo, si no hay debe registrarlos en la configuración del sistema", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End If

                    ' The period start is a text date made from the year text, the month padded to
                    ' two digits and day "01", and then implicitly converted to Date. For example,
                    ' month index 2 gives month 3, so the text ends in "-03-01". Text that does
                    ' not convert throws and reaches the Catch.
                    Dim vFechaInicialPeriodo As Date = String.Format("{0:0000}-{1:00}-{2:00}", vAnoAsString, vMes, "01")

                    ' Here the header uses the month name shown in the combo and the year text as
                    ' typed.
                    vLineaFecha = "Del mes de " & cboVUMes.Text & "  Del año: " & txtAnoConfiguracionGastos.Text
                    Me.UseWaitCursor = True
                    ' The concentrated and detailed expense reports receive the same arguments:
                    ' month number, year text, period start and an empty user code. Each runs only
                    ' when its option is checked.
                    If optConcentradoGastos.Checked Then

                        If Not ReporteGastosMensual(1, ParentForm, vLineaFecha, vConsultaFecha, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", vMes, vAnoAsString, vFechaInicialPeriodo, vCodigoUsuario) Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                        Me.UseWaitCursor = False
                    End If
                    ' Only the detailed option switches this call on.
                    If optDetalladoGastos.Checked Then

                        If Not ReporteGastosMensualDetallado(1, ParentForm, vLineaFecha, vConsultaFecha, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", vMes, vAnoAsString, vFechaInicialPeriodo, vCodigoUsuario) Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                        Me.UseWaitCursor = False
                    End If

                End If

            ElseIf pnlCedula.Visible = True Then
                ' The record-tracking panel validates its range like the others. It then runs one
                ' of three tracking reports, each with its own trailing code.
                dtpCedulaFechaFinal.Refresh() : dtpCedulaFechaInicial.Refresh()
                vDataFechaInicial = New Date(dtpCedulaFechaInicial.Value.Year, dtpCedulaFechaInicial.Value.Month, dtpCedulaFechaInicial.Value.Day)
                vDataFechaFinal = New Date(dtpCedulaFechaFinal.Value.Year, dtpCedulaFechaFinal.Value.Month, dtpCedulaFechaFinal.Value.Day)
                If vDataFechaInicial > vDataFechaFinal Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA)
                    dtpCedulaFechaInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaInicial > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA_SERVIDOR)
                    dtpCedulaFechaInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaFinal > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_FINAL_INCORRECTA_SERVIDOR)
                    dtpCedulaFechaFinal.Focus()
                    Exit Sub
                End If
                vLineaFecha = "Periodo del  " & dtpCedulaFechaInicial.Text & "  Al  " & dtpCedulaFechaFinal.Text
                Me.UseWaitCursor = True
                ' The first radio option selects its own report function. Otherwise the ordering
                ' option chooses between the product-ordered report and the record-ordered report.
                If rdbCofepris.Checked = True Then
                    If ReporteSeguimientoCOFEPRIS(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, 3) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                    Me.UseWaitCursor = False
                Else
                    ' opcOrdenarProducto decides the ordering variant. Any other state takes the
                    ' record-ordered report in the Else branch.
                    If opcOrdenarProducto.Checked Then
                        If ReporteSeguimiento(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, 1) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                        Me.UseWaitCursor = False
                    Else
                        If ReporteSeguimientoCedula(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, 2) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                        Me.UseWaitCursor = False
                    End If
                End If

            ElseIf pnlReporteMensualFacturasElectronicas.Visible Then
                ' This panel hands all validation and printing to
                ' ReporteMensualFacturacionElectronica. No date range is read here.
                ReporteMensualFacturacionElectronica()

            ElseIf pnlVentasProgramasBeneficios.Visible = True Then

                ' The benefit-programs filter needs a selection in its single filter combo before
                ' anything else is checked.
                If chkFiltroBeneficios.Checked = True Then
                    ' Both empty text and a missing selection count as no filter chosen.
                    If cboFiltro1PB.Text = Nothing Or (cboFiltro1PB.SelectedIndex < 0) Then
                        mostrarMensaje("Debe Seleccionar por lo menos un filtro", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Exit Sub
                    End If
                End If
                dtpVentasProgramaBeneficiosInicio.Refresh() : dtpVentasProgramaBeneficiosFinal.Refresh()
                vDataFechaInicial = New Date(dtpVentasProgramaBeneficiosInicio.Value.Year, dtpVentasProgramaBeneficiosInicio.Value.Month, dtpVentasProgramaBeneficiosInicio.Value.Day)
                vDataFechaFinal = New Date(dtpVentasProgramaBeneficiosFinal.Value.Year, dtpVentasProgramaBeneficiosFinal.Value.Month, dtpVentasProgramaBeneficiosFinal.Value.Day)

                If vDataFechaInicial > vDataFechaFinal Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA)
                    dtpVentasProgramaBeneficiosInicio.Focus()
                    Exit Sub
                ElseIf vDataFechaInicial > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA_SERVIDOR)
                    dtpVentasProgramaBeneficiosInicio.Focus()
                    Exit Sub
                ElseIf vDataFechaFinal > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_FINAL_INCORRECTA_SERVIDOR)
                    dtpVentasProgramaBeneficiosFinal.Focus()
                    Exit Sub
                End If
                vLineaFecha = " Periodo del    " & dtpVentasProgramaBeneficiosInicio.Text & "  al  " & dtpVentasProgramaBeneficiosFinal.Text
                Me.UseWaitCursor = True '------icono de espera


                If chkAgrupadorPB.Checked = True Or chkFiltroBeneficios.Checked = True Then
                    ' Grouping codes are index plus one, and 0 means unused, as in the sales
                    ' panel. vAplicaPrograma carries the program key that is sent to the report.
                    Dim vGrupo1 As Integer = 0 : Dim vGrupo2 As Integer = 0 : Dim vFiltro1 As Integer = 0 : Dim vAplicaPrograma As Integer = 0 : Dim vFiltro3 As Integer = 0
                    Dim vComboControl As ComboBox
                    If cboAgrupador1PB.SelectedIndex >= 0 Then vGrupo1 = cboAgrupador1PB.SelectedIndex + 1
                    If cboAgrupador2PB.SelectedIndex >= 0 Then vGrupo2 = cboAgrupador2PB.SelectedIndex + 1
                    ' vFiltro1 records the filter type code, but the report call receives only the
                    ' key taken in the loop below.
                    If cboFiltro1PB.SelectedIndex >= 0 Then vFiltro1 = cboFiltro1PB.SelectedIndex + 1

                    ' This loop runs exactly once. The value sent is the SelectedValue of
                    ' cboFiltro1PB itself, since this panel has no separate data combo.
                    For vLineFiltro As Integer = 1 To 1
                        ' In a single-line If, both statements after Then belong to the condition,
                        ' which is true on the only pass.
                        If vLineFiltro = 1 Then vFiltro3 = vFiltro1 : vComboControl = cboFiltro1PB
                        ' When only the grouping box is checked and no filter is selected,
                        ' SelectedValue is Nothing, which converts to 0 for this Integer.
                        vAplicaPrograma = vComboControl.SelectedValue
                    Next

                    ' The program report receives two grouping codes and the program key.
                    If ReporteProgramasBeneficios(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, vGrupo1, vGrupo2, vAplicaPrograma) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                Else
                    ' Without grouping or filter, the call passes 0 for all three so the report is
                    ' not restricted.
                    If ReporteProgramasBeneficios(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, 0, 0, 0) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                End If

                Me.UseWaitCursor = False '------icono de espera

            ElseIf pnlProductosMasVendidos.Visible = True Then
                ' Best-sellers use the same range validation, and the wait cursor is turned on
                ' only after the range passes.
                dtpMasVendidosFechaInicial.Refresh() : dtpMasVendidosFechaFinal.Refresh()
                vDataFechaInicial = New Date(dtpMasVendidosFechaInicial.Value.Year, dtpMasVendidosFechaInicial.Value.Month, dtpMasVendidosFechaInicial.Value.Day)
                vDataFechaFinal = New Date(dtpMasVendidosFechaFinal.Value.Year, dtpMasVendidosFechaFinal.Value.Month, dtpMasVendidosFechaFinal.Value.Day)
                If vDataFechaInicial > vDataFechaFinal Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA)
                    dtpMasVendidosFechaInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaInicial > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA_SERVIDOR)
                    dtpMasVendidosFechaInicial.Focus()
                    Exit Sub
                ElseIf vDataFechaFinal > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_FINAL_INCORRECTA_SERVIDOR)
                    dtpMasVendidosFechaFinal.Focus()
                    Exit Sub
                End If
                ' vTipoRep is fixed at 1 for this call. vTipoProducto sets how many products the
                ' report lists.
                Me.UseWaitCursor = True
                Dim vTipoProducto As Integer
                Dim vTipoRep As Integer
                vTipoRep = 1
                ' The count is 10 or 20 from the first two options. Any other state gives 50. For
                ' example, choosing rbProductos20 produces a header starting "20 Productos  más
                ' vendidos".
                If rbProductos10.Checked = True Then
                    vTipoProducto = 10
                ElseIf rbProductos20.Checked = True Then
                    vTipoProducto = 20
                Else
                    vTipoProducto = 50
                End If
                vLineaFecha = vTipoProducto & " Productos  más vendidos del   " & dtpMasVendidosFechaInicial.Text & "  Al  " & dtpMasVendidosFechaFinal.Text
                ' Unlike most reports here, this call takes the branch code from the configuration
                ' and no print date.
                If ReporteProductosMasVendidos(ParentForm, lClsConfiguracionGeneral.prCodigoSucursal, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", vLineaFecha, vTipoProducto, vTipoRep) = False Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                Me.UseWaitCursor = False

            ElseIf pnlReporteListadoFacturas.Visible Then

                ' The invoice list validates its range before reading the status option.
                dtpListadoFacturasInicio.Refresh()
                dtpListadoFacturasFinal.Refresh()
                vDataFechaInicial = New Date(dtpListadoFacturasInicio.Value.Year, dtpListadoFacturasInicio.Value.Month, dtpListadoFacturasInicio.Value.Day)
                vDataFechaFinal = New Date(dtpListadoFacturasFinal.Value.Year, dtpListadoFacturasFinal.Value.Month, dtpListadoFacturasFinal.Value.Day)

                If vDataFechaInicial > vDataFechaFinal Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA)
                    dtpListadoFacturasInicio.Focus()
                    Exit Sub
                ElseIf vDataFechaInicial > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_INICIAL_INCORRECTA_SERVIDOR)
                    dtpListadoFacturasInicio.Focus()
                    Exit Sub
                ElseIf vDataFechaFinal > lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora) Then
                    mostrarMensaje(MENSAJE.FECHA_FINAL_INCORRECTA_SERVIDOR)
                    dtpListadoFacturasFinal.Focus()
                    Exit Sub
                End If

                ' This header applies when all invoices are listed. The other two statuses replace
                ' it with a prefixed version.
                vLineaFecha = "Periodo del   " & dtpListadoFacturasInicio.Text & "  Al  " & dtpListadoFacturasFinal.Text

                Me.UseWaitCursor = True

                ' The invoice status code is 1 for all, 2 for current and 3 for cancelled. Code 3
                ' is also chosen whenever neither of the first two options is checked.
                Dim vTipoFacturas As Integer

                If rbFacturasTodas.Checked Then
                    vTipoFacturas = 1
                ElseIf rbFacturasVigentes.Checked Then
                    vTipoFacturas = 2
                    ' The header gains the status label so the printed period shows which invoices
                    ' were listed.
                    vLineaFecha = "Facturas Vigentes - Periodo del   " & dtpListadoFacturasInicio.Text & "  Al  " & dtpListadoFacturasFinal.Text
                Else
                    vTipoFacturas = 3
                    vLineaFecha = "Facturas Canceladas - Periodo del   " & dtpListadoFacturasInicio.Text & "  Al  " & dtpListadoFacturasFinal.Text
                End If

                ' The status code is the only selection argument besides the range and the header.
                If Not ReporteListadoFacturas(ParentForm, vDataFechaInicial, vDataFechaFinal, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora), vLineaFecha, vTipoFacturas) Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub
                Me.UseWaitCursor = False

            ElseIf pnlRitmoDeVentas.Visible = True Then

                ' The sales-rhythm report is based on a month and year rather than on pickers, so
                ' only the print date-time is read here.
                Dim vFechaConsulta As Date = lClsBase.FechaActual(lcnConexion, uTipoFecha.FechaHora)

                ' The year text and a month selection are both required before the month index is
                ' used.
                If cboRVAnio.Text.Trim.Length() = 0 Or cboRVMes.SelectedIndex < 0 Then
                    cboRVAnio.Focus()
                    mostrarMensaje("Seleccione un periodo, si no hay debe registrarlos en la configuración del sistema", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Exit Sub
                End If

                ' The year text and the month index plus one are converted here. For example,
                ' month index 1 (February) in a leap year gives 29. Non-numeric year text throws
                ' here and is caught by the Catch.
                Dim vUltimoDiaMes As Integer = Date.DaysInMonth(cboRVAnio.Text, cboRVMes.SelectedIndex + 1)
                ' The month number is the index plus one, matching the value already given to
                ' DaysInMonth.
                Dim vMes As Integer = cboRVMes.SelectedIndex + 1
                ' Converts the year text implicitly. The DaysInMonth call above has already used
                ' the same text, so by this point it converts.
                Dim vAnoAsInteger As Integer = cboRVAnio.Text

                ' The header shows the month name from the combo and the year text as typed.
                vLineaFecha = "Del mes de " & cboRVMes.Text & "  Del año: " & cboRVAnio.Text
                Me.UseWaitCursor = True

                ' The report receives the last day of the month, the month and the year. On
                ' success this branch does not reset the cursor itself; the Finally block does.
                If Not ReporteRitmoDeVentas(1, ParentForm, vLineaFecha, vFechaConsulta, lClsConfiguracionGeneral.prNombreSucursal & " - BelvoVio 1.9", vUltimoDiaMes, vMes, vAnoAsInteger) Then mostrarMensaje(MENSAJE.ERROR_CRYSTAL) : Exit Sub

            ElseIf pnlListadoFacturas.Visible = True Then
                Throw New Exception("Prueba de excepcion.")
            End If

        Catch ex As Exception
            ' Any failure in any panel, including conversion errors from combo values or typed
            ' years, is rethrown as one general printing error, with the original kept as
            ' InnerException for the caller.
            Throw New Exception("Error al tratar de imprimir los reportes de ventas.", ex)
        Finally
            ' Runs on every exit from the Try, including each Exit Sub, so the wait cursor is
            ' always cleared, even on paths that skip their own reset.
            Me.UseWaitCursor = False '------icono de espera
        End Try
    End Sub
#End Region

End Class
