' Loads the twelve monthly sales-rhythm values into the form and drives the cascading address
' fields for the main address and the Expedido (expedition) address. Country, state and postal
' code each refill a dependent table of states, municipalities or colonias through lSucursales,
' and the codigo* fields remember the key last loaded so that a Validating event with an unchanged
' value skips the reload. When chkDatosEmpresa is checked, its handler copies the main address
' into the locked Expedido fields, and the main address handlers either call it again or copy
' single fields so that the copy follows later edits. KeyDown handlers move focus along the
' address on Enter or Tab, and KeyPress handlers stop typing in combos whose value must be picked
' from the list.
Imports ProyectoBase
Imports ModuloCatalogos
Imports ModuloVentas
Imports System.ComponentModel

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

    ''' <summary>
    ''' Reads only the first row of ldtRitmoDeVentas and fills the January to December boxes from
    ''' columns 2 through 13, so columns 0 and 1 are never shown. Each box's Tag receives a copy of
    ''' the text it was loaded with.
    ''' </summary>
    Private Sub CargaMesesRitmoDeVentas()

        Try
            Dim drMes As DataRow
            ' An empty table makes Rows(0) throw, so no box changes and the error reaches the
            ' caller wrapped in the message below.
            drMes = ldtRitmoDeVentas.Rows(0)

            ' The object-to-string conversion is implicit, so a cell the language cannot convert
            ' to text throws at that month and leaves later months as they were.
            txtRVEnero.Text = drMes(2)
            txtRVEnero.Tag = txtRVEnero.Text

            txtRVFebrero.Text = drMes(3)
            txtRVFebrero.Tag = txtRVFebrero.Text

            txtRVMarzo.Text = drMes(4)
            txtRVMarzo.Tag = txtRVMarzo.Text

            txtRVAbril.Text = drMes(5)
            txtRVAbril.Tag = txtRVAbril.Text

            txtRVMayo.Text = drMes(6)
            txtRVMayo.Tag = txtRVMayo.Text

            txtRVJunio.Text = drMes(7)
            txtRVJunio.Tag = txtRVJunio.Text

            txtRVJulio.Text = drMes(8)
            txtRVJulio.Tag = txtRVJulio.Text

            txtRVAgosto.Text = drMes(9)
            txtRVAgosto.Tag = txtRVAgosto.Text

            txtRVSeptiembre.Text = drMes(10)
            txtRVSeptiembre.Tag = txtRVSeptiembre.Text

            txtRVOctubre.Text = drMes(11)
            txtRVOctubre.Tag = txtRVOctubre.Text

            txtRVNoviembre.Text = drMes(12)
            txtRVNoviembre.Tag = txtRVNoviembre.Text

            txtRVDiciembre.Text = drMes(13)
            txtRVDiciembre.Tag = txtRVDiciembre.Text

            ' Reached only after all twelve months load, so a failure on any month leaves
            ' lHayRitmo untouched.
            lHayRitmo = True

        Catch ex As Exception
            Throw New Exception("Error al tratar de cargar la información de ritmo de ventas", ex)
        End Try

    End Sub


    ''' <summary>
    ''' Each typed character of the Datalogic timeout goes to CampoNumerico with an empty second
    ''' argument.
    ''' </summary>
    Private Sub txtDatalogicTimeOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDatalogicTimeOut.KeyPress

        Try
            lClsConfiguracionGeneral.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            ' The new exception's message is the full text of the original, including its type and
            ' stack trace, and the original is not attached as the inner exception.
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Decides whether the eight Datalogic fields can be edited from the state of both the TAE and
    ''' PS checkboxes, not this one alone.
    ''' </summary>
    Private Sub chkDataLogicTAE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDataLogicTAE.CheckedChanged
        Try
            ' The fields are disabled only when both boxes are unchecked; if either is checked,
            ' all eight are enabled. For example, unchecking TAE while PS stays checked keeps them
            ' enabled.
            If chkDataLogicTAE.Checked = False And chkDatalogicPS.Checked = False Then
                txtDatalogicCadena.Enabled = chkDataLogicTAE.Checked
                txtDatalogicContraseña.Enabled = chkDataLogicTAE.Checked
                txtDatalogicGrupo.Enabled = chkDataLogicTAE.Checked
                txtDatalogicKey.Enabled = chkDataLogicTAE.Checked
                txtDatalogicTienda.Enabled = chkDataLogicTAE.Checked
                txtDatalogicTimeOut.Enabled = chkDataLogicTAE.Checked
                txtDatalogicUrl.Enabled = chkDataLogicTAE.Checked
                txtDatalogicUsuario.Enabled = chkDataLogicTAE.Checked
            Else
                txtDatalogicCadena.Enabled = True
                txtDatalogicContraseña.Enabled = True
                txtDatalogicGrupo.Enabled = True
                txtDatalogicKey.Enabled = True
                txtDatalogicTienda.Enabled = True
                txtDatalogicTimeOut.Enabled = True
                txtDatalogicUrl.Enabled = True
                txtDatalogicUsuario.Enabled = True
            End If
        Catch ex As Exception
            ' Unlike most handlers here, this one shows the error to the user instead of
            ' rethrowing it.
            mostrarMensaje(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Enter or Tab moves focus from the country to the state combo; any error here is swallowed.
    ''' </summary>
    Private Sub cboPais_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPais.KeyDown
        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                cboEstado.Focus()
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboPais_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboPais.KeyPress
        Try

            ' Every typed character is discarded, so the country can only change by picking an
            ' entry from the list.
            e.Handled = True

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboPais_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboPais.Validating
        Try
            ' With the same country still selected, nothing reloads and focus simply moves on to
            ' the state.
            If cboPais.SelectedValue = codigoPais Then
                cboEstado.Focus()
            Else
                codigoPais = cboPais.SelectedValue
                ' codigoPais is updated before the refill so that it names the country whose
                ' states are now loaded.
                lSucursales.FillDataEstados(ldtEstados, codigoPais)

                ' While the main address is mirrored, the copy is rerun so the Expedido country
                ' and states follow the new selection.
                If chkDatosEmpresa.Checked Then
                    chkDatosEmpresa_CheckedChanged(sender, e)
                End If
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only country 40 keeps its own code; any other selection, or none, sets codigoPais to 0
    ''' before the states are filled.
    ''' </summary>
    Private Sub ValidatingPais()
        Try
            If cboPais.SelectedIndex >= 0 Then
                If cboPais.SelectedValue = 40 Then
                    codigoPais = 40
                Else
                    codigoPais = 0
                End If
            Else
                codigoPais = 0
            End If

            lSucursales.FillDataEstados(ldtEstados, codigoPais)
        Catch ex As Exception
            Throw New Exception("Error al tratar de validar el combo de pais", ex)
        End Try
    End Sub

    ''' <summary>
    ''' A selected value of zero or less keeps the previous codigoPais. For example, after country
    ''' 40 was loaded, a value of 0 still reloads the states for 40.
    ''' </summary>
    Private Sub LlenaEstadosPorPais()

        Try

            If cboPais.SelectedValue > 0 Then
                codigoPais = cboPais.SelectedValue
            End If

            lSucursales.FillDataEstados(ldtEstados, codigoPais)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los estados", ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same rule as LlenaEstadosPorPais, but for the Expedido country, its own code
    ''' field and its own states table.
    ''' </summary>
    Private Sub LlenaEstadosPorPaisExpedido()

        Try

            If cboExpedidoPais.SelectedValue > 0 Then
                codigoExpedidoPais = cboExpedidoPais.SelectedValue
            End If

            lSucursales.FillDataEstados(ldtExpedidoEstados, codigoExpedidoPais)
        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los estados", ex)
        End Try

    End Sub

    Private Sub cboEstado_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEstado.KeyDown
        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                cboMunicipio.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboEstado_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboEstado.KeyPress
        Try
            ' States can be typed freely for any country except 40, whose states must come from
            ' the list.
            If cboPais.SelectedValue = 40 Then
                e.Handled = True
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads municipalities only when the selected state differs from codigoEstado, and refreshes
    ''' the Expedido copy in either case.
    ''' </summary>
    Private Sub cboEstado_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboEstado.Validating
        Try

            ' An unchanged state still reruns the copy, so edits elsewhere reach the Expedido
            ' fields when focus leaves the state combo.
            If codigoEstado = cboEstado.SelectedValue Then
                If chkDatosEmpresa.Checked Then
                    chkDatosEmpresa_CheckedChanged(sender, e)
                End If
                Exit Sub
            Else
                If cboEstado.SelectedIndex >= 0 Then
                    ' The municipalities table is cleared only when a real item is selected; with
                    ' no selection the code drops to 0 and the refill below runs with 0.
                    ldtMunicipios.Clear()
                    codigoEstado = cboEstado.SelectedValue
                Else
                    codigoEstado = 0
                End If
            End If

            ' The refill runs before the copy below, so the copy happens after the municipalities
            ' for the new state are loaded.
            lSucursales.FillDataMunicipios(ldtMunicipios, codigoEstado)

            If chkDatosEmpresa.Checked Then
                chkDatosEmpresa_CheckedChanged(sender, e)
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the state-by-country fill: a value of zero or less keeps the
    ''' earlier codigoEstado.
    ''' </summary>
    Private Sub LlenaMunicipiosPorEstado()

        Try

            If cboEstado.SelectedValue > 0 Then
                codigoEstado = cboEstado.SelectedValue
            End If
            lSucursales.FillDataMunicipios(ldtMunicipios, codigoEstado)

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los estados", ex)
        End Try

    End Sub

    ''' <summary>
    ''' This is the Expedido counterpart, which keeps codigoExpedidoEstado when the selected value
    ''' is zero or less.
    ''' </summary>
    Private Sub LlenaMunicipiosPorEstadoExpedido()

        Try

            If cboExpedidoEstado.SelectedValue > 0 Then
                codigoExpedidoEstado = cboExpedidoEstado.SelectedValue
            End If
            lSucursales.FillDataMunicipios(ldtExpedidoMunicipios, codigoExpedidoEstado)

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar los estados", ex)
        End Try

    End Sub

    Private Sub txtCodigoPostal_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigoPostal.KeyDown
        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                cboColonia.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtCodigoPostal_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCodigoPostal.Validating
        Try
            ' codigoPostal holds the code whose neighbourhoods are loaded, so an unchanged code
            ' skips the refill.
            If codigoPostal = txtCodigoPostal.Text Then Exit Sub

            ' An empty postal code leaves the neighbourhood table, and codigoPostal, as they were.
            LLenaColoniasPorCP()

            ' The Expedido postal code is overwritten and codigoExpedidoPostal is set to the same
            ' value, so the Expedido postal code handler sees no change and skips its own refill.
            If chkDatosEmpresa.Checked Then
                txtExpedidoCP.Value = txtCodigoPostal.Text
                codigoExpedidoPostal = txtExpedidoCP.Value
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' For example, typing 12345 and leaving the field twice loads the colonias once: the first
    ''' pass stores 12345 in codigoPostal, and the second pass exits at the Validating check.
    ''' </summary>
    Private Sub LLenaColoniasPorCP()

        Try

            If txtCodigoPostal.Text.Length > 0 Then
                codigoPostal = txtCodigoPostal.Text
                lSucursales.FillDataColonias(ldtColonias, txtCodigoPostal.Text)
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar las colonias", ex)
        End Try

    End Sub

    ''' <summary>
    ''' This is the Expedido counterpart, which records codigoExpedidoPostal and fills the Expedido
    ''' colonias only for a non-empty postal code.
    ''' </summary>
    Private Sub LLenaColoniasPorCPExpedido()

        Try

            If txtExpedidoCP.Text.Length > 0 Then
                codigoExpedidoPostal = txtExpedidoCP.Text
                lSucursales.FillDataColonias(ldtExpedidoColonias, txtExpedidoCP.Text)
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar las colonias", ex)
        End Try

    End Sub

    ''' <summary>
    ''' This is called both by the checkbox and directly by several Validating handlers; it reads
    ''' only the controls, never sender or e, so those callers can pass their own event arguments.
    ''' </summary>
    Private Sub chkDatosEmpresa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDatosEmpresa.CheckedChanged

        Try

            If chkDatosEmpresa.Checked Then

                ' The seven main fields are checked in address order, and only the first empty one
                ' (after trimming) is reported and focused.
                If cboPais.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione la información completa de la farmacia para poder repetirla en los datos de expedición", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    ' Setting Checked to False raises CheckedChanged again, so the Else branch
                    ' below clears and unlocks the Expedido fields before focus moves and this
                    ' call exits.
                    chkDatosEmpresa.Checked = False
                    cboPais.Focus()
                    Exit Sub
                End If


                If cboEstado.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione la información completa de la farmacia para poder repetirla en los datos de expedición", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    chkDatosEmpresa.Checked = False
                    cboEstado.Focus()
                    Exit Sub
                End If

                If cboMunicipio.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione la información completa de la farmacia para poder repetirla en los datos de expedición", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    chkDatosEmpresa.Checked = False
                    cboMunicipio.Focus()
                    Exit Sub
                End If

                If txtCiudad.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione la información completa de la farmacia para poder repetirla en los datos de expedición", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    chkDatosEmpresa.Checked = False
                    txtCiudad.Focus()
                    Exit Sub
                End If

                If txtCodigoPostal.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione la información completa de la farmacia para poder repetirla en los datos de expedición", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    chkDatosEmpresa.Checked = False
                    txtCodigoPostal.Focus()
                    Exit Sub
                End If

                If cboColonia.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione la información completa de la farmacia para poder repetirla en los datos de expedición", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    chkDatosEmpresa.Checked = False
                    cboColonia.Focus()
                    Exit Sub
                End If

                If txtDireccion.Text.Trim.Length = 0 Then
                    mostrarMensaje("Proporcione la información completa de la farmacia para poder repetirla en los datos de expedición", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    chkDatosEmpresa.Checked = False
                    txtDireccion.Focus()
                    Exit Sub
                End If

                ' The country is copied by value and by text, and codigoExpedidoPais is synced so
                ' that a later Validating of the Expedido country sees no change.
                cboExpedidoPais.SelectedValue = cboPais.SelectedValue
                cboExpedidoPais.Text = cboPais.Text
                codigoExpedidoPais = cboExpedidoPais.SelectedValue

                ' Each parent level is loaded before its child is assigned: states for the copied
                ' country come before the state value, and municipalities for the copied state
                ' come before the municipality value.
                lSucursales.FillDataEstados(ldtExpedidoEstados, cboExpedidoPais.SelectedValue)

                ' A state with no selected value, such as text typed for a country other than 40,
                ' is copied as text only and loads no municipalities.
                If Not cboEstado.SelectedValue = Nothing Then
                    cboExpedidoEstado.SelectedValue = cboEstado.SelectedValue
                    codigoExpedidoEstado = cboExpedidoEstado.SelectedValue

                    lSucursales.FillDataMunicipios(ldtExpedidoMunicipios, codigoExpedidoEstado)
                Else
                    cboExpedidoEstado.Text = cboEstado.Text
                End If

                ' The municipality is copied by value when one is selected and by text otherwise;
                ' there is no lower level to load.
                If Not cboMunicipio.SelectedValue = Nothing Then
                    cboExpedidoMunicipio.SelectedValue = cboMunicipio.SelectedValue
                    codigoExpedidoMunicipio = cboExpedidoMunicipio.SelectedValue
                Else
                    cboExpedidoMunicipio.Text = cboMunicipio.Text
                End If

                ' codigoExpedidoPostal is synced so the Expedido postal code handler will not
                ' refill colonias for the copied code.
                txtExpedidoCP.Value = txtCodigoPostal.Text
                codigoExpedidoPostal = txtExpedidoCP.Value

                txtExpedidoCiudad.Value = txtCiudad.Text
                txtExpedidoDireccion.Value = txtDireccion.Text

                ' The colonia is copied as text in both branches, and the Expedido colonias table
                ' is not refilled here.
                If Not cboColonia.SelectedValue = Nothing Then
                    cboExpedidoColonia.Text = cboColonia.Text
                Else
                    cboExpedidoColonia.Text = cboColonia.Text
                End If

                ' While the copy is active, the seven Expedido fields are locked so they can
                ' change only through the main address.
                cboExpedidoPais.Enabled = False
                cboExpedidoEstado.Enabled = False
                cboExpedidoMunicipio.Enabled = False
                txtExpedidoCiudad.Enabled = False
                txtExpedidoCP.Enabled = False
                cboExpedidoColonia.Enabled = False
                txtExpedidoDireccion.Enabled = False
            Else
                ' Unchecking blanks and unlocks the seven Expedido fields, but the codigoExpedido*
                ' fields keep their last values.
                cboExpedidoPais.Text = ""
                cboExpedidoEstado.Text = ""
                cboExpedidoMunicipio.Text = ""
                cboExpedidoColonia.Text = ""
                txtExpedidoCiudad.Value = ""
                txtExpedidoCP.Value = ""
                txtExpedidoDireccion.Value = ""
                cboExpedidoPais.Enabled = True
                cboExpedidoEstado.Enabled = True
                cboExpedidoMunicipio.Enabled = True
                txtExpedidoCiudad.Enabled = True
                txtExpedidoCP.Enabled = True
                cboExpedidoColonia.Enabled = True
                txtExpedidoDireccion.Enabled = True
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtExpedidoCP_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExpedidoCP.KeyDown
        Try

            ' Enter or Tab moves focus from the Expedido postal code to its colonia combo.
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                cboExpedidoColonia.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Tab is normally used for focus navigation before KeyDown fires, so PreviewKeyDown is where
    ''' the Tab from this box is seen; errors here are swallowed.
    ''' </summary>
    Private Sub txtExpedidoCP_PreviewKeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtExpedidoCP.PreviewKeyDown
        Try

            If e.KeyCode = Keys.Tab Then
                cboExpedidoColonia.Focus()
            End If

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtExpedidoCP_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExpedidoCP.Validating

        Try

            ' codigoExpedidoPostal holds the code whose invoice neighbourhoods are loaded (or the
            ' code the copy code set), so an unchanged code skips the refill.
            If codigoExpedidoPostal = txtExpedidoCP.Text Then Exit Sub

            ' An empty Expedido postal code loads nothing and leaves codigoExpedidoPostal
            ' unchanged.
            LLenaColoniasPorCPExpedido()

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    Private Sub cboExpedidoEstado_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboExpedidoEstado.KeyDown
        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                cboExpedidoMunicipio.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboExpedidoEstado_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboExpedidoEstado.KeyPress
        Try
            ' This mirrors the main state combo: typing is blocked only when the Expedido country
            ' is 40.
            If cboExpedidoPais.SelectedValue = 40 Then
                e.Handled = True
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same reload rule as cboEstado_Validating but never calls the copy handler,
    ''' because the Expedido fields are the copy's target.
    ''' </summary>
    Private Sub cboExpedidoEstado_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboExpedidoEstado.Validating

        Try
            If codigoExpedidoEstado = cboExpedidoEstado.SelectedValue Then
                Exit Sub
            Else
                If cboExpedidoEstado.SelectedIndex >= 0 Then
                    ldtExpedidoMunicipios.Clear()
                    codigoExpedidoEstado = cboExpedidoEstado.SelectedValue
                Else
                    codigoExpedidoEstado = 0
                End If
            End If

            lSucursales.FillDataMunicipios(ldtExpedidoMunicipios, codigoExpedidoEstado)

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    Private Sub cboExpedidoPais_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboExpedidoPais.KeyDown
        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                cboExpedidoEstado.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    Private Sub cboExpedidoPais_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboExpedidoPais.KeyPress

        Try

            e.Handled = True

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try

    End Sub

    Private Sub cboExpedidoPais_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboExpedidoPais.Validating
        Try
            ' An unchanged country loads nothing. Otherwise the new code is stored and only the
            ' Expedido states table is refilled.
            If codigoExpedidoPais = cboExpedidoPais.SelectedValue Then Exit Sub

            codigoExpedidoPais = cboExpedidoPais.SelectedValue

            lSucursales.FillDataEstados(ldtExpedidoEstados, codigoExpedidoPais)
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboMunicipio_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMunicipio.KeyDown
        Try
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                txtCiudad.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboMunicipio_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboMunicipio.KeyPress
        Try

            ' Once an item is selected, typing is blocked; with no selection, for example an empty
            ' list, the municipality can be typed as free text, which the copy then carries over
            ' by text.
            If cboMunicipio.SelectedIndex >= 0 Then
                e.Handled = True
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboExpedidoMunicipio_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboExpedidoMunicipio.KeyDown
        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                txtExpedidoCiudad.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub cboExpedidoMunicipio_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboExpedidoMunicipio.KeyPress
        Try

            ' Follows the same rule as the main municipality combo, applied to the Expedido one.
            If cboExpedidoMunicipio.SelectedIndex >= 0 Then
                e.Handled = True
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the municipality reruns the whole copy while it is active, which also reloads the
    ''' Expedido states and municipalities.
    ''' </summary>
    Private Sub cboMunicipio_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboMunicipio.Validating

        Try

            If chkDatosEmpresa.Checked Then
                chkDatosEmpresa_CheckedChanged(sender, e)
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtCiudad_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCiudad.KeyDown
        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                txtCodigoPostal.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtCiudad_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCiudad.Validating
        Try

            If chkDatosEmpresa.Checked Then
                ' Only the city is copied here rather than the whole address, so the Expedido
                ' lists are not reloaded.
                txtExpedidoCiudad.Value = txtCiudad.Text
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtDireccion_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDireccion.KeyDown
        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab Then
                ' Enter or Tab moves focus from the address to the telephone field, which ends the
                ' main address chain.
                txtTelefono.Focus()
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtDireccion_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDireccion.Validating
        Try

            If chkDatosEmpresa.Checked Then
                ' Only the address line is copied while the mirror is active, matching how the
                ' city is handled.
                txtExpedidoDireccion.Value = txtDireccion.Text
            End If

        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

End Class
