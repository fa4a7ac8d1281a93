' Handles the Círculo de la Salud loyalty-card side of the benefits sales form. When the card
' number box is validated, the card is checked against the program's web service; a valid card
' closes the form with DialogResult Yes, and an inactive one opens the activation panel. Separate
' buttons query promotions, a card's purchase history and a single product's promotion. Each call
' first reads program type 1's configuration row, where item 7 is the service URL and items 3–6
' are credentials and codes. Form fields hold state between handlers: session, card number, read
' flag and the promotions table.
Imports Infragistics.Win.UltraWinEditors

Imports System.Data.OleDb
Imports C1.Win.C1Input
Imports C1.Win.C1TrueDBGrid

Imports BelvoVio.DazzlerWS
Imports BelvoVio.CirculoDeLaSaludWS
Imports BelvoVio.PromoMedicosWS
Imports BelvoVio.MiFarmaciaWS

Partial Public Class cajFrmCapturaVentasProgramasBeneficios
    Inherits cnfFrmBase


    Private Sub btnActivarTarjetaF9_Click(sender As System.Object, e As System.EventArgs) Handles btnActivarTarjetaF9.Click
        Try
            Me.ActivarTarjeta()
        Catch ex As Exception
            ' Wraps the whole exception text, stack trace included, as the message of a plain
            ' Exception, so callers see a generic Exception rather than the original type.
            Throw New Exception(ex.ToString)
        End Try
    End Sub


#Region "Validación Tarjeta"
    ''' <summary>
    ''' Looks up the typed card and, on success, records it as the form's chosen program and closes
    ''' the form. Every failure path shows a message and returns without closing.
    ''' </summary>
    Private Sub ValidarTarjeta()
        Try
            Dim wsCDLS As New WSCirculodelaSalud
            Dim lDatosWsCDLS As New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            Dim lTipoProgramaActivado As Integer

            Dim lLoginResponse As New CirculoDeLaSaludWS.ResponseLogin
            Dim ltarjeta As New CirculoDeLaSaludWS.Tarjeta

            ' The program type stays 0 unless the Círculo de la Salud option is checked, and the
            ' Select below has no case for 0, so nothing is queried then.
            If Me.rbCirculoSalud.Checked Then
                lTipoProgramaActivado = 1
                'Ubica al usuario en le programa de beneficios CIRCULO DE LA SALUD
            End If


            ' Skips the lookup for an empty or blank number, and when focus is moving to the
            ' Cancel button, so cancelling does not trigger a web call.
            If Me.txtNumeroTarjeta.Text.Trim.Length = 0 Or Me.ActiveControl.Name = "btnCancelar" Then
                Exit Sub
            End If

            Select Case lTipoProgramaActivado
                Case 1  'Circulo de la salud
                    'Obtiene sesión para consultar utilidades del sistema de puntos
                    lClsConfiguracionGeneral.fillDataProgramasBeneficios(lTipoProgramaActivado, lDatosWsCDLS)
                    If lDatosWsCDLS.Rows.Count > 0 Then
                        With lDatosWsCDLS.Rows(0)
                            Try
                                ' Assigning an unusable URL throws here; that case gets its own
                                ' configuration message instead of falling to the general handler.
                                wsCDLS.Url = .Item(7)
                            Catch ex As Exception
                                mostrarMensaje("Formato de URL incorrecto. Revise su configuración", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                                Exit Sub
                            End Try

                            ' Logs in only while the cached session field is blank. Later
                            ' validations reuse that session and the chain and branch codes saved
                            ' with it.
                            If lSesionCirculoDeLaSalud = "" Then
                                ' Items 3 to 6 of the configuration row are passed to Login in
                                ' that order; items 5 and 6 are also kept below as the chain and
                                ' branch codes.
                                lLoginResponse = wsCDLS.Login(.Item(3), .Item(4), .Item(5), .Item(6))
                                If lLoginResponse.HuboError Then
                                    mostrarMensaje(lLoginResponse.MensajeError, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    Exit Sub
                                End If

                                'Sesion obtenida
                                lSesionCirculoDeLaSalud = lLoginResponse.Sesion

                                'SE ASIGNAN VARIABLES GLOBALES PARA UTILIZAR LA FUNCIONALIDAD DEL SISTEMA DE PUNTOS
                                lCodigoCadenaProgramaBeneficios = .Item(5)
                                lCodigoSucursalProgramaBeneficios = .Item(6)
                            End If
                        End With
                    End If

                    ltarjeta = wsCDLS.GetInfoCard(lSesionCirculoDeLaSalud, Me.txtNumeroTarjeta.Text.Trim())
                    If ltarjeta.HuboError Then
                        ' Only this exact error text is treated as a bad number: the box is
                        ' cleared and refocused for another try. Any other error is taken as a
                        ' card that needs activation.
                        If ltarjeta.MensajeError = "Tarjeta Invalida" Then
                            mostrarMensaje(ltarjeta.MensajeError, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            lTarjetaLeida = False
                            Me.txtNumeroTarjeta.Value = ""
                            Me.txtNumeroTarjeta.Focus()
                        Else
                            'Activar tarjeta
                            mostrarMensaje(String.Concat(ltarjeta.MensajeError, ". Solicite información al cliente para activarla"), cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                            ' Opens the activation panel. While that panel is enabled and visible,
                            ' the Validating handler stops calling this method.
                            BloqueaPanelTarjeta(True)
                        End If

                        ' Both error branches return here, so the form stays open and the read
                        ' flag is not set to True.
                        Exit Sub
                    End If

                    ' The trimmed number is stored, so leading or trailing spaces typed by the
                    ' user never reach the saved value.
                    lNumeroTarjeta = Me.txtNumeroTarjeta.Text.Trim
                    lProgramaSeleccionado = ProgramaBeneficios.circuloDeLaSalud

                    lTarjetaLeida = True

                    mostrarMensaje("Cliente Tarjeta" & vbCrLf & ltarjeta.cliente.Nombre & " " & ltarjeta.cliente.ApellidoPaterno & " " & ltarjeta.cliente.ApellidoMaterno, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    ' Setting the result before Close lets the Validating handler see a non-None
                    ' result and skip a second lookup while the form shuts.
                    Me.DialogResult = Windows.Forms.DialogResult.Yes
                    Me.Close()
                Case 2
                Case 3
            End Select
        Catch wsEx As System.Net.WebException
            mostrarMensaje(wsEx.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub txtNumeroTarjeta_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles txtNumeroTarjeta.Validating
        Try

            ' Keeps the card box from re-querying while the user fills in the activation panel
            ' after an inactive-card result.
            If Me.pnlActivarTarjeta.Enabled And Me.pnlActivarTarjeta.Visible Then
                Exit Sub
            End If
            ' Mono también valida el control activo al cerrar un diálogo modal: con su resultado ya
            ' puesto el diálogo se está cerrando y la tarjeta no se vuelve a consultar.
            If Me.DialogResult <> Windows.Forms.DialogResult.None Then Exit Sub

            ValidarTarjeta()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnActivarTarjetaESC_Click(sender As System.Object, e As System.EventArgs) Handles btnActivarTarjetaESC.Click
        Try
            ' Hides the activation panel again, which lets the next validation of the card box run
            ' the lookup.
            BloqueaPanelTarjeta(False)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region


    Private Sub txtATCP_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtATCP.KeyPress
        Try
            ' Discards every character IsNumeric rejects, except backspace, so this box only
            ' accepts digits by typing.
            If Not IsNumeric(e.KeyChar) And Not e.KeyChar = vbBack Then
                e.Handled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True only if the MailAddress constructor accepts the text and the extra checks below
    ''' pass. Any exception, from the constructor or elsewhere, yields False.
    ''' </summary>
    Private Function validaEmail(ByVal correo As String) As Boolean
        Try
            Dim eMail As New System.Net.Mail.MailAddress(correo)

            Dim valida1() As String = correo.Split("@")
            If valida1.Length <> 2 Then
                Return False
            End If
            If Not valida1(1).Contains(".") Or valida1(1).Length < 3 Then
                Return False
            End If
            Dim valida2() As String = valida1(1).Split(".")
            If valida2.Length > 3 Then
                Return False
            End If

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Sub txtATTelefono_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtATTelefono.KeyPress
        Try

            ' Same filter as the postal code box: only characters that IsNumeric accepts and
            ' backspace get through.
            If Not IsNumeric(e.KeyChar) And Not e.KeyChar = vbBack Then
                e.Handled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the branch's special promotions in a read-only grid panel. The request authenticates
    ''' with user, password and chain code from the configuration row, not with the cached session.
    ''' </summary>
    Private Sub UiButton1_Click(sender As System.Object, e As System.EventArgs) Handles btnCSPromociones.Click
        Try
            Dim wsCirculoDeLaSalud As New CirculoDeLaSaludWS.WSCirculodelaSalud
            Dim requestPromociones As New CirculoDeLaSaludWS.GetPromocionesRequest
            Dim responsePromociones As New CirculoDeLaSaludWS.GetPromocionesResponse
            ' A new table is created on each click, so the columns added below never clash with an
            ' earlier run. The filter handler reads this same field.
            ldtPromocionesProgramaLealtad = New DataTable

            Dim ltipoPrograma As Integer = 1
            Dim lProgramasDeBeneficios As New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            lClsConfiguracionGeneral.fillDataProgramasBeneficios(ltipoPrograma, lProgramasDeBeneficios)
            If lProgramasDeBeneficios.Rows.Count > 0 Then
                With lProgramasDeBeneficios.Rows(0)
                    Try
                        wsCirculoDeLaSalud.Url = .Item(7)
                    Catch ex As Exception
                        mostrarMensaje("Formato de URL incorrecto. Revise su configuración", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                        Exit Sub
                    End Try
                End With
            Else
                mostrarMensaje("No hay programas de beneficios activos", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If


            ' Config items 3, 4 and 5 become the request's user, password and chain code, matching
            ' the order used by Login in ValidarTarjeta.
            requestPromociones.Usuario = lProgramasDeBeneficios.Rows(0).Item(3)
            requestPromociones.Password = lProgramasDeBeneficios.Rows(0).Item(4)
            requestPromociones.CodigoCadena = lProgramasDeBeneficios.Rows(0).Item(5)

            responsePromociones = wsCirculoDeLaSalud.GetPromocionesEspeciales(requestPromociones)

            ' An error response and an empty promotion list both end the click with a message, and
            ' the panel is not opened.
            If Not responsePromociones.HuboError Then
                If responsePromociones.Promociones.Length = 0 Then
                    mostrarMensaje("No hay promociones vigentes para la sucursal", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Exit Sub
                End If
            Else
                mostrarMensaje(responsePromociones.ErrorMessage, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If

            ' The grid's width and caption settings below go by column position, so they must stay
            ' in the same order as these six columns.
            With ldtPromocionesProgramaLealtad
                .Columns.Add("Sku", GetType(String))
                .Columns.Add("Presentacion", GetType(String))
                .Columns.Add("NombrePromocion", GetType(String))
                .Columns.Add("FechaFin", GetType(Date))
                .Columns.Add("TipoPrmocion", GetType(String))
                .Columns.Add("Politicas", GetType(String))
            End With

            If responsePromociones.Promociones.Length > 0 Then
                For iRow As Integer = 0 To responsePromociones.Promociones.Length - 1
                    With responsePromociones.Promociones(iRow)
                        ' Values are added positionally and must follow the column order above:
                        ' Sku, presentation, name, end date, type, policies.
                        ldtPromocionesProgramaLealtad.Rows.Add(.Sku, .Presentacion, .NombrePromocion, .FechaFin, .TipoPromocion, .Politicas)
                    End With
                Next
            End If

            With Me.grdPromocionesEspeciales
                .DataSource = ldtPromocionesProgramaLealtad
                CaracteristicasTrueBDGrid(Me.grdPromocionesEspeciales)
                .AllowAddNew = False
                .AllowColMove = False
                .AllowDelete = False
                .AllowFilter = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = RowSizingEnum.None
                .AllowSort = False
                .AllowVerticalSplit = False
                .ExtendRightColumn = True

                .Splits(0).CaptionHeight = 30
                ' Locks every column and blocks resizing, making the grid display-only. This runs
                ' after CaracteristicasTrueBDGrid so that these settings are the ones left in
                ' effect.
                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).Locked = True
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .Splits(0).DisplayColumns(0).Width = 100
                .Splits(0).DisplayColumns(1).Width = 300
                .Splits(0).DisplayColumns(2).Width = 300
                .Splits(0).DisplayColumns(3).Width = 75
                .Splits(0).DisplayColumns(4).Width = 120
                .Splits(0).DisplayColumns(5).Width = 400
                .Columns(0).Caption = "SKU"
                .Columns(1).Caption = "Presentación"
                .Columns(2).Caption = "Promoción"
                .Columns(3).Caption = "Vigencia"
                .Columns(4).Caption = "Tipo Promoción"
                .Columns(5).Caption = "Políticas"

                ' Centers the column holding the promotion end date.
                .Splits(0).DisplayColumns(3).Style.HorizontalAlignment = AlignHorzEnum.Center

            End With

            Me.pnlPromocionesEspeciales.Enabled = True
            Me.pnlPromocionesEspeciales.Visible = True
            Me.pnlPromocionesEspeciales.BringToFront()
            ' The general options group stays disabled while the panel is open; the close button
            ' turns it back on.
            Me.gbOpcionesGenerales.Enabled = False
        Catch ex As Exception
            ' Wraps the failure with a fixed message and keeps the original exception as the inner
            ' exception.
            Throw New Exception("Error al tratar de consultar las promociones especiales de la sucursal", ex)
        End Try
    End Sub

    Private Sub btnCerrarPromocionesE_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrarPromocionesE.Click
        Try
            Me.pnlPromocionesEspeciales.Visible = False
            Me.pnlPromocionesEspeciales.Enabled = False
            Me.gbOpcionesGenerales.Enabled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub grdPromocionesEspeciales_FilterChange(sender As System.Object, e As System.EventArgs) Handles grdPromocionesEspeciales.FilterChange
        Try
            ' Filtering works against the backing table field, which the promotions button
            ' replaces on each click.
            filtrarTrueDBGridPorTextCaptura(sender, Me.ldtPromocionesProgramaLealtad)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the purchase history of the started card. It uses lSesionIniciada and
    ''' lNumeroTarjetaIniciada, not the session and number filled by ValidarTarjeta, and takes only
    ''' the URL from configuration.
    ''' </summary>
    Private Sub btnCSVentasCliente_Click(sender As Object, e As EventArgs) Handles btnCSVentasCliente.Click
        Try
            Dim wsCirculoDeLaSalud As New CirculoDeLaSaludWS.WSCirculodelaSalud
            Dim ldtHistorialVentasCirculoSalud As New DataTable
            Dim ltipoPrograma As Integer = 1
            Dim lProgramasDeBeneficios As New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            lClsConfiguracionGeneral.fillDataProgramasBeneficios(ltipoPrograma, lProgramasDeBeneficios)
            If lProgramasDeBeneficios.Rows.Count > 0 Then
                With lProgramasDeBeneficios.Rows(0)
                    Try
                        wsCirculoDeLaSalud.Url = .Item(7)
                    Catch ex As Exception
                        mostrarMensaje("Formato de URL incorrecto. Revise su configuración", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                        Exit Sub
                    End Try
                End With
            Else
                mostrarMensaje("No hay programas de beneficios activos", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If

            Dim responseStatementPatient As CirculoDeLaSaludWS.ResponseStatementPatientProducts
            responseStatementPatient = wsCirculoDeLaSalud.GetStatementPatientProducts(lSesionIniciada, lNumeroTarjetaIniciada)
            ' This response reports failure through IsError and Mensaje, not the HuboError and
            ' ErrorMessage members used by the other responses.
            If Not responseStatementPatient.IsError Then
                If responseStatementPatient.Detalles.Length = 0 Then
                    mostrarMensaje("La tarjeta no cuenta con movimientos registrados.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Exit Sub
                End If
            Else
                mostrarMensaje(responseStatementPatient.Mensaje, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If

            With ldtHistorialVentasCirculoSalud
                ' Columns 0–9 here line up by position with the widths and captions set on the
                ' history grid below.
                .Columns.Add("fecha", GetType(String))
                .Columns.Add("farmacia", GetType(String))
                .Columns.Add("codigo", GetType(String))
                .Columns.Add("presentacion", GetType(String))
                .Columns.Add("piezasCompradas", GetType(Integer))
                .Columns.Add("obsequioEntregados", GetType(Integer))
                .Columns.Add("obsequioPendientes", GetType(Integer))
                .Columns.Add("descuentoMonto", GetType(Decimal))
                .Columns.Add("descuentoPorcentaje", GetType(Decimal))
                .Columns.Add("programa", GetType(String))
            End With

            If responseStatementPatient.Detalles.Length > 0 Then
                Dim ldia, lMes, lyear, ldiaRectificado As String
                For iRow As Integer = 0 To responseStatementPatient.Detalles.Length - 1
                    With responseStatementPatient.Detalles(iRow)

                        ' Swaps the first two 3-character segments of the service date, separators
                        ' included. For a value shaped like "05/12/2023": month part "12/", day
                        ' part "05/", year "2023", giving "12/05/2023". A date shorter than ten
                        ' characters makes Substring throw, and the click fails through the outer
                        ' handler.
                        lMes = .Fecha.Substring(3, 3)
                        ldia = .Fecha.Substring(0, 3)
                        lyear = .Fecha.Substring(6, 4)
                        ldiaRectificado = String.Concat(lMes, ldia, lyear)
                        ldtHistorialVentasCirculoSalud.Rows.Add((ldiaRectificado), .Farmacia, .Codigo, .Presentacion, .PiezasCompradas, .ObsequiosEntregados, .ObsequiosPendientes, .DescuentosMonto, .DescuentosPorcentaje, .Programa)

                    End With
                Next
            End If
            ' The caption shows the same card number that was sent to the service.
            Me.lblHistorialTarjeta.Text = String.Concat("Movimientos registrados de productos Circulo de la Salud para la tarjeta: ", Me.lNumeroTarjetaIniciada)

            With Me.grdCSHistorialCliente
                .DataSource = ldtHistorialVentasCirculoSalud
                CaracteristicasTrueBDGrid(Me.grdCSHistorialCliente)
                .AllowAddNew = False
                .AllowColMove = False
                .AllowDelete = False
                .AllowFilter = False
                .AllowHorizontalSplit = False
                .AllowRowSizing = RowSizingEnum.None
                .AllowSort = False
                .AllowVerticalSplit = False
                .ExtendRightColumn = True

                .Splits(0).CaptionHeight = 30
                For i As Integer = 0 To .Columns.Count - 1
                    .Splits(0).DisplayColumns(i).Locked = True
                    .Splits(0).DisplayColumns(i).AllowSizing = False
                Next
                .Splits(0).DisplayColumns(0).Width = 78
                .Splits(0).DisplayColumns(1).Width = 300
                .Splits(0).DisplayColumns(2).Width = 110
                .Splits(0).DisplayColumns(3).Width = 250
                .Splits(0).DisplayColumns(4).Width = 90
                .Splits(0).DisplayColumns(5).Width = 90
                .Splits(0).DisplayColumns(6).Width = 90
                .Splits(0).DisplayColumns(7).Width = 90
                .Splits(0).DisplayColumns(8).Width = 90
                .Splits(0).DisplayColumns(9).Width = 300

                .Columns(0).Caption = "Fecha"
                .Columns(1).Caption = "Farmacia"
                .Columns(2).Caption = "Código"
                .Columns(3).Caption = "Presentación"
                .Columns(4).Caption = "Piezas Compradas"
                .Columns(5).Caption = "Obsequios Entregados"
                .Columns(6).Caption = "Obsequios Pendientes"
                .Columns(7).Caption = "Descuento Monto"
                .Columns(8).Caption = "Descuento Porc (%)"
                .Columns(9).Caption = "Programa"
            End With
            ' Hides the promotions panel and disables program selection so only the history panel
            ' can be used. The close handler re-enables just the general options group.
            Me.pnlPromocionesEspeciales.Enabled = False
            Me.pnlPromocionesEspeciales.Visible = False
            Me.pnlSeleccionPrograma.Enabled = False
            Me.pnlCSHistorialCliente.Enabled = True
            Me.pnlCSHistorialCliente.Visible = True
            Me.pnlCSHistorialCliente.BringToFront()
            Me.gbOpcionesGenerales.Enabled = False
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnCSCerrarHistorialCliente_Click(sender As Object, e As EventArgs) Handles btnCSCerrarHistorialCliente.Click
        Try
            Me.pnlCSHistorialCliente.Visible = False
            Me.pnlCSHistorialCliente.Enabled = False
            Me.gbOpcionesGenerales.Enabled = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnCSActualizarDatos_Click(sender As Object, e As EventArgs) Handles btnCSActualizarDatos.Click
        Try
            ' Opens the data-update panel; the cancel button calls the same routine with False to
            ' close it.
            Me.BloqueaPanelTarjetaActualizar(True)
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnCSCancelarAct_Click(sender As Object, e As EventArgs) Handles btnCSCancelarAct.Click
        Try
            Me.BloqueaPanelTarjetaActualizar(False)
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F9 on the update panel sends the edited card data via ActualizarTarjeta.
    ''' </summary>
    Private Sub btnCSActualizarTarjetaF9_Click(sender As Object, e As EventArgs) Handles btnCSActualizarTarjetaF9.Click
        Try
            Me.ActualizarTarjeta()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Suppresses every key except Up and Down, so from the keyboard the marital-status choice can
    ''' only be moved with the arrow keys.
    ''' </summary>
    Private Sub cboCSEdoCivilAct_KeyDown(sender As Object, e As KeyEventArgs) Handles cboCSEdoCivilAct.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Up Then Exit Sub
            If e.KeyCode = Windows.Forms.Keys.Down Then Exit Sub
            e.SuppressKeyPress = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same keyboard restriction as the marital-status combo, applied to the state combo.
    ''' </summary>
    Private Sub cboCSEstadoAct_KeyDown(sender As Object, e As KeyEventArgs) Handles cboCSEstadoAct.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.Up Then Exit Sub
            If e.KeyCode = Windows.Forms.Keys.Down Then Exit Sub
            e.SuppressKeyPress = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnCSRegresarPanelNoProductos_Click(sender As Object, e As EventArgs) Handles btnCSRegresarPanelNoProductos.Click
        Try
            ' Setting a dialog result on a modal form closes it, so this returns to the caller
            ' with Yes.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the current promotion for the product code as typed (not trimmed), using the
    ''' started session, and fills the five read-only detail boxes.
    ''' </summary>
    Private Sub btnCSPromocionPorProductoBuscar_Click(sender As Object, e As EventArgs) Handles btnCSPromocionPorProductoBuscar.Click
        Try
            Dim wsCirculoDeLaSalud As New CirculoDeLaSaludWS.WSCirculodelaSalud
            Dim ltipoPrograma As Integer = 1
            Dim lProgramasDeBeneficios As New ModuloCatalogos.ProgramasBeneficiosDS.programasBeneficiosDTDataTable
            lClsConfiguracionGeneral.fillDataProgramasBeneficios(ltipoPrograma, lProgramasDeBeneficios)
            If lProgramasDeBeneficios.Rows.Count > 0 Then
                With lProgramasDeBeneficios.Rows(0)
                    Try
                        wsCirculoDeLaSalud.Url = .Item(7)
                    Catch ex As Exception
                        mostrarMensaje("Formato de URL incorrecto. Revise su configuración", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                        Exit Sub
                    End Try
                End With
            Else
                mostrarMensaje("No hay programas de beneficios activos", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If
            Dim responsePromocionActualProduct As CirculoDeLaSaludWS.GetPromocionCurrentResponse
            responsePromocionActualProduct = wsCirculoDeLaSalud.GetInfoPromocionProduct(lSesionIniciada, Me.txtCSPPPConsultaProducto.Text)
            If Not responsePromocionActualProduct.HuboError Then
                ' A successful response may still carry no promotion; that case is treated as
                ' unknown code, not as an error.
                If Not responsePromocionActualProduct.Promocion Is Nothing Then
                    With responsePromocionActualProduct.Promocion
                        Me.txtCSPPPPresentacion.Text = .Presentacion
                        Me.txtCSPPPPromocion.Text = .NombrePromocion
                        Me.txtCSPPPTipoPromocion.Text = .Tipo_promocion
                        Me.txtCSPPPVigencia.Text = .Vigencia
                        Me.txtCSPPPLaboratorio.Text = .Laboratorio
                    End With
                    ' Marks the product as consulted and keeps the queried code in the box's Tag,
                    ' so later code can compare it with whatever is typed next.
                    Me.lProductoConsultado = True
                    Me.txtCSPPPConsultaProducto.Tag = Me.txtCSPPPConsultaProducto.Text
                Else
                    mostrarMensaje("No hay información para el código proporcionado", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                    Me.txtCSPPPConsultaProducto.Focus()
                    Me.txtCSPPPConsultaProducto.SelectAll()
                    ' Resets the flag and clears all five detail boxes, so no data from an earlier
                    ' product remains on screen.
                    Me.lProductoConsultado = False
                    Me.txtCSPPPPresentacion.Text = ""
                    Me.txtCSPPPPromocion.Text = ""
                    Me.txtCSPPPTipoPromocion.Text = ""
                    Me.txtCSPPPVigencia.Text = ""
                    Me.txtCSPPPLaboratorio.Text = ""
                End If
            Else
                ' On a service error the message is shown and focus goes back to the code box, but
                ' the detail boxes and the consulted flag keep their previous values.
                mostrarMensaje(responsePromocionActualProduct.ErrorMessage, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Me.txtCSPPPConsultaProducto.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
End Class
