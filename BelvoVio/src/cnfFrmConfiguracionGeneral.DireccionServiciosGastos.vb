' Handles events on the general configuration form: company and issuing-address fields, several
' service sections, the sales-rhythm year, resetting the database connection, and the catalog grid
' grdCatalagoGastos. Address fields pass focus forward on Enter or Tab, and cboColonia is copied
' to cboExpedidoColonia while chkDatosEmpresa is checked. Checkbox and radio handlers turn on or
' show the controls of each service section. The catalog flow opens its panel over the others.
' Paired BeforeColUpdate and AfterColUpdate handlers share lCatalagoGastoAnterior to keep
' descriptions in ldtCatalagoGastos unique. The panel closes through Aceptar, which saves, or
' through Cancelar or Escape, which discard.
Imports System.Data.SqlClient
Imports BelvoVio.ConfiguracionGeneralDS

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits BelvoVio.cnfFrmBase


    Private Sub cboColonia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboColonia.KeyDown
        Try
            ' Enter and Tab both move focus to the next address field, making a fixed keyboard
            ' path through the form; the same pattern repeats in the KeyDown handlers below.
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                txtDireccion.Focus()
            End If
        Catch ex As Exception
            ' Failures are rethrown as a new Exception whose message is the full text of the
            ' original, including its stack trace, so the caller receives one flattened exception.
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub cboColonia_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboColonia.Validating
        Try
            ' While chkDatosEmpresa is checked, the issuing address copies the company colony each
            ' time cboColonia loses focus, so both colony fields end up the same.
            If chkDatosEmpresa.Checked Then
                cboExpedidoColonia.Text = cboColonia.Text
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtEmpresa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmpresa.KeyDown
        Try
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                txtNombreComercial.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtEmpresa_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEmpresa.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub


    Private Sub txtNombreComercial_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombreComercial.KeyDown
        Try
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                cboPais.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtNombreComercial_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNombreComercial.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtTelefono_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTelefono.KeyDown
        Try
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                txtRFC.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtTelefono_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTelefono.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtRFC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRFC.KeyDown
        Try
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                txtRegimenFiscal.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtRFC_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRFC.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtRegimenFiscal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRegimenFiscal.KeyDown
        Try
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                ' Focus moves from the fiscal-regime field to chkDatosEmpresa, so the user reaches
                ' the same-address choice before the issuing-address fields.
                chkDatosEmpresa.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtRegimenFiscal_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRegimenFiscal.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub chkDatosEmpresa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chkDatosEmpresa.KeyDown
        Try
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                ' After the checkbox, focus jumps to the issuing-address country, which starts the
                ' second address chain.
                cboExpedidoPais.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub chkDatosEmpresa_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles chkDatosEmpresa.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub cboExpedidoMunicipio_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboExpedidoMunicipio.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtExpedidoCiudad_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExpedidoCiudad.KeyDown
        Try
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                txtExpedidoCP.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtExpedidoCiudad_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExpedidoCiudad.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub


    Private Sub cboExpedidoColonia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboExpedidoColonia.KeyDown
        Try
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                txtExpedidoDireccion.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub cboExpedidoColonia_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboExpedidoColonia.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtExpedidoDireccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExpedidoDireccion.KeyDown
        Try
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) Then
                ' The last issuing-address field hands focus to btnGuardar, which ends the
                ' keyboard chain.
                btnGuardar.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtExpedidoDireccion_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtExpedidoDireccion.Validating
        Try

        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub


    Private Sub txtWebServiceCancelacionDiverza_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWebServiceCancelacionDiverza.TextChanged

    End Sub

    Private Sub Label125_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label125.Click

    End Sub

    Private Sub txtRVAño_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRVAño.TextChanged
        Try
            ' lHayRitmo is True only while monthly values are loaded. The first edit of the year
            ' after a load therefore clears the table and every month box. Resetting the flag at
            ' the end keeps later keystrokes from repeating the clear until the flag is set True
            ' again.
            If lHayRitmo Then
                ldtRitmoDeVentas.Clear()

                ' The Tag keeps the year text as it stood when the loaded data was discarded.
                txtRVAño.Tag = txtRVAño.Text

                ' Each month's Text and Tag are blanked together, so no value from the previous
                ' year stays in either.
                txtRVEnero.Text = ""
                txtRVEnero.Tag = ""
                txtRVFebrero.Text = ""
                txtRVFebrero.Tag = ""
                txtRVMarzo.Text = ""
                txtRVMarzo.Tag = ""
                txtRVAbril.Text = ""
                txtRVAbril.Tag = ""
                txtRVMayo.Text = ""
                txtRVMayo.Tag = ""
                txtRVJunio.Text = ""
                txtRVJunio.Tag = ""
                txtRVJulio.Text = ""
                txtRVJulio.Tag = ""
                txtRVAgosto.Text = ""
                txtRVAgosto.Tag = ""
                txtRVSeptiembre.Text = ""
                txtRVSeptiembre.Tag = ""
                txtRVOctubre.Text = ""
                txtRVOctubre.Tag = ""
                txtRVNoviembre.Text = ""
                txtRVNoviembre.Tag = ""
                txtRVDiciembre.Text = ""
                txtRVDiciembre.Tag = ""

                lHayRitmo = False
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString())
        End Try
    End Sub

    Private Sub txtRVAño_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRVAño.Validating
        Try
            ' An empty year is accepted and nothing is loaded.
            If txtRVAño.Text.Trim <> "" Then
                ' Only the trimmed length is checked. An entry such as "24" is rejected, cleared
                ' and refocused, while any four-character entry goes on to the load.
                If txtRVAño.Text.Trim.Length <> 4 Then
                    mostrarMensaje("Proporcione un año correcto a 4 dígitos", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    txtRVAño.Text = ""
                    txtRVAño.Tag = ""
                    txtRVAño.Focus()
                Else
                    ' Fills ldtRitmoDeVentas for the current branch code and the typed year; the
                    ' final argument 1 is passed unchanged.
                    lClsConfiguracionGeneral.fillDataRitmoDeVentas(lSucursales.prCodigoSucursal, txtRVAño.Text, ldtRitmoDeVentas, 1)
                    ' The month boxes are filled only when at least one row came back; otherwise
                    ' they stay as the TextChanged handler left them.
                    If ldtRitmoDeVentas.Rows.Count > 0 Then
                        CargaMesesRitmoDeVentas()
                    End If
                End If
            End If
        Catch ex As Exception
            ' Unlike the handlers above, errors here are shown to the user instead of being
            ' rethrown.
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Tests reachability by requesting the URI stored in the BelvoVio_PruebaConexion setting. It
    ''' returns True when any response arrives and False when GetResponse throws.
    ''' </summary>
    Private Function HayConexion() As Boolean
        Dim respuesta As Net.WebResponse
        Dim peticion As Net.WebRequest

        ' Building the Uri and the request happens outside the Try, so a malformed setting raises
        ' an exception to the caller instead of returning False.
        Dim direccion As New System.Uri(My.MySettings.Default.BelvoVio_PruebaConexion)

        peticion = System.Net.WebRequest.Create(direccion)
        Try
            respuesta = peticion.GetResponse()
            respuesta.Close()
            peticion = Nothing
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub chkNMTHabilitar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNMTHabilitar.CheckedChanged
        Try
            ' All seven related controls follow chkNMTHabilitar, so they are editable only while
            ' it is checked.
            txtNMTCIF.Enabled = chkNMTHabilitar.Checked
            txtNMTUsuario.Enabled = chkNMTHabilitar.Checked
            txtNMTPassword.Enabled = chkNMTHabilitar.Checked
            txtNMTStoreCode.Enabled = chkNMTHabilitar.Checked
            txtNMTStoreSerialNumber.Enabled = chkNMTHabilitar.Checked
            txtNMTExtras.Enabled = chkNMTHabilitar.Checked
            chkImprimirTicketNMT.Enabled = chkNMTHabilitar.Checked
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub rbDiverza_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDiverza.CheckedChanged
        Try
            ' Exactly one of the two panels is visible at a time: pnlTerceros when rbDiverza is
            ' checked, otherwise pnlFacturaPAX.
            If rbDiverza.Checked Then
                pnlFacturaPAX.Visible = False
                pnlTerceros.Visible = True
            Else
                pnlFacturaPAX.Visible = True
                pnlTerceros.Visible = False
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnBorrarConexionBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBorrarConexionBD.Click
        Try

            Dim keysoft As Microsoft.Win32.RegistryKey
            ' IntPtr.Size is 8 in a 64-bit process, where the application's key is read under the
            ' Wow6432Node branch of HKEY_LOCAL_MACHINE. A 32-bit process uses the plain SOFTWARE
            ' path.
            If IntPtr.Size = 8 Then
                keysoft = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            Else
                keysoft = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            End If

            ' This first open only checks that the key exists on this machine. If it is missing,
            ' the action is refused before the user is asked anything.
            If keysoft Is Nothing Then
                mostrarMensaje("Opcion valida solo en el servidor", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Return
            End If
            keysoft.Close()

            Dim dialogo As DialogResult

            dialogo = mostrarMensaje("¿Desea eliminar la conexión a la base de datos?", cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta)
            If dialogo = DialogResult.Yes Then
                Dim key As Microsoft.Win32.RegistryKey
                ' The key is opened again with the same 64/32-bit choice because the earlier
                ' handle was already closed.
                If IntPtr.Size = 8 Then
                    key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                Else
                    key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
                End If
                ' The Finally closes the key even when DeleteSubKey throws. That happens, for
                ' example, when ConexionSQL is absent or write access is denied, and the outer
                ' Catch then reports the error.
                Try
                    key.DeleteSubKey("ConexionSQL")
                Finally
                    key.Close()
                End Try
                mostrarMensaje("Se ha eliminado la conexión a la base de datos, se va a reiniciar el sistema para que seleccione una base de datos", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                ' After a two-second pause, the application restarts so that the connection is
                ' chosen again without the deleted subkey.
                Threading.Thread.Sleep(2000)
                Application.Restart()
            ElseIf dialogo = DialogResult.No Then
                Return
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub chkPIHabilitarRemesas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPIHabilitarRemesas.CheckedChanged
        Try
            ' The three PONI credential fields are editable only while chkPIHabilitarRemesas is
            ' checked.
            txtPIUsuarioPONI.Enabled = chkPIHabilitarRemesas.Checked
            txtPIPasswordPONI.Enabled = chkPIHabilitarRemesas.Checked
            txtPIIDPVPONI.Enabled = chkPIHabilitarRemesas.Checked
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    Private Sub chkDatalogicPS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDatalogicPS.CheckedChanged
        Try
            ' The Datalogic fields are disabled only when both checkboxes are unchecked; checking
            ' either one enables all eight. Here chkDataLogicTAE.Checked is False, so every field
            ' receives False.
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
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub chk3VDigital_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk3VDigital.CheckedChanged
        Try
            ' In the unchecked branch, Checked is False, so the four fields are disabled;
            ' otherwise all four are enabled.
            If chk3VDigital.Checked = False Then
                txt3VURL.Enabled = chk3VDigital.Checked
                txt3VUsuario.Enabled = chk3VDigital.Checked
                txt3VPassword.Enabled = chk3VDigital.Checked
                txt3VTimeOut.Enabled = chk3VDigital.Checked
            Else
                txt3VURL.Enabled = True
                txt3VUsuario.Enabled = True
                txt3VPassword.Enabled = True
                txt3VTimeOut.Enabled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub chkServyTAE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkServyTAE.CheckedChanged
        Try
            ' Same pattern as the 3V section: the four ServyTAE fields follow chkServyTAE.
            If chkServyTAE.Checked = False Then
                txtServyTAEURL.Enabled = chkServyTAE.Checked
                txtServyTAEUsuario.Enabled = chkServyTAE.Checked
                txtServyTAEPassword.Enabled = chkServyTAE.Checked
                txtServyTAETimeOut.Enabled = chkServyTAE.Checked
            Else
                txtServyTAEURL.Enabled = True
                txtServyTAEUsuario.Enabled = True
                txtServyTAEPassword.Enabled = True
                txtServyTAETimeOut.Enabled = True
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtServyTAETimeOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServyTAETimeOut.KeyPress
        Try
            ' Each typed character of the timeout is passed to CampoNumerico on
            ' lClsConfiguracionGeneral, with an empty string as the second argument.
            lClsConfiguracionGeneral.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txt3VTimeOut_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt3VTimeOut.KeyPress
        Try
            lClsConfiguracionGeneral.CampoNumerico(e.KeyChar, "")
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnCatalagoGastos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatalagoGastos.Click
        Try

            ' Both the form's table and catalagoGastosDT on ConfiguracionGeneralDS are emptied
            ' before the grid is configured, so each opening starts with no rows.
            ldtCatalagoGastos.Clear()
            ConfiguracionGeneralDS.catalagoGastosDT.Clear()

            configuraGridCatalagoGastos()


            ' CerrarPantallaEsc is set False while the catalog panel is open.
            CerrarPantallaEsc = False

            ' The configuration panel, if shown, is disabled rather than hidden, so the catalog
            ' panel brought to the front takes all input.
            If pnlConfiguracionGastos.Visible Then
                pnlConfiguracionGastos.Enabled = False
            End If
            pnlCatalagoGastos.Visible = True
            pnlCatalagoGastos.BringToFront()

            grdCatalagoGastos.Visible = True
            grdCatalagoGastos.Focus()
            ' The grid opens on row 0 with focus, ready for typing.
            grdCatalagoGastos.Row = 0

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCatalagoGastos_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdCatalagoGastos.AfterColUpdate
        Dim descripcionGasto As String
        Try

            With grdCatalagoGastos
                ' Only column 1, the description, is processed; edits to other columns pass
                ' through unchanged.
                Select Case e.ColIndex
                    Case 1

                        descripcionGasto = (grdCatalagoGastos(grdCatalagoGastos.Row, 1)).ToString

                        ' An empty description deletes the row when it had no previous value, that
                        ' is, when it was a new row. Otherwise the previous value from
                        ' BeforeColUpdate is put back, so an existing entry can't be blanked.
                        If descripcionGasto = "" Then
                            If lCatalagoGastoAnterior = "" Then
                                grdCatalagoGastos(grdCatalagoGastos.Row, 0) = 0
                                grdCatalagoGastos(grdCatalagoGastos.Row, 2) = 0
                                grdCatalagoGastos(grdCatalagoGastos.Row, 1) = ""
                                grdCatalagoGastos(grdCatalagoGastos.Row).Delete()
                                ' After the delete, the cursor moves down one row before leaving.
                                grdCatalagoGastos.Row += 1
                                Exit Sub
                            Else
                                grdCatalagoGastos(grdCatalagoGastos.Row, 1) = lCatalagoGastoAnterior
                                Exit Sub
                            End If
                        End If

                        'Primero comprobar que no existe en el datatable
                        If ldtCatalagoGastos.Select("descripcionGasto='" + descripcionGasto.Replace("'", "''") + "'").Length = 0 Then

                            ' A grid row index beyond the last table row means a new row. With 3
                            ' rows in the table (indices 0-2), editing grid row 3 adds a row with
                            ' the value 4 from Row + 1, the description and 0.
                            If grdCatalagoGastos.Row > ldtCatalagoGastos.Rows.Count - 1 Then
                                ldtCatalagoGastos.AddcatalagoGastosDTRow(grdCatalagoGastos.Row + 1, descripcionGasto, 0)
                                ' Steps the cursor one row forward and back, ending on the same
                                ' row after the new row is added.
                                grdCatalagoGastos.Row += 1
                                grdCatalagoGastos.Row -= 1
                                grdCatalagoGastos.Focus()
                            End If

                            grdCatalagoGastos.Focus()
                            grdCatalagoGastos.Col = 1

                        Else

                            ' A duplicate shows message 264. The row is then deleted if it was
                            ' new, or its previous description is restored if it already existed.
                            mostrarMensaje(264)

                            If lCatalagoGastoAnterior = "" Then
                                grdCatalagoGastos(grdCatalagoGastos.Row).Delete()
                            Else
                                grdCatalagoGastos(grdCatalagoGastos.Row, 1) = lCatalagoGastoAnterior
                                grdCatalagoGastos.Focus()
                            End If

                        End If

                        ' On the last visible row, focus moves to the Aceptar button; otherwise it
                        ' stays in the grid for the next entry.
                        If grdCatalagoGastos.Row = grdCatalagoGastos.VisibleRows - 1 Then
                            btnCatalagoGastosAceptar.Focus()
                        Else
                            grdCatalagoGastos.Focus()
                        End If
                End Select
            End With

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCatalagoGastos_BeforeColEdit(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColEditEventArgs) Handles grdCatalagoGastos.BeforeColEdit
        Try
            Dim colIndex As Integer = grdCatalagoGastos.Col
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCatalagoGastos_BeforeColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.BeforeColUpdateEventArgs) Handles grdCatalagoGastos.BeforeColUpdate
        Try
            Dim colIndex As Integer = grdCatalagoGastos.Col

            Select Case colIndex

                Case 1

                    ' Non-blank descriptions are stored in upper case before the update completes.
                    If (grdCatalagoGastos(grdCatalagoGastos.Row, 1)).ToString.Trim.Length > 0 Then
                        grdCatalagoGastos(grdCatalagoGastos.Row, 1) = grdCatalagoGastos(grdCatalagoGastos.Row, 1).ToString.ToUpper()
                    End If
                    ' Saves the value from before this edit. AfterColUpdate, which runs after this
                    ' handler, uses it to restore or delete the row when the new value is empty or
                    ' duplicated.
                    lCatalagoGastoAnterior = (e.OldValue).ToString

            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCatalagoGastos_Error(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ErrorEventArgs) Handles grdCatalagoGastos.Error
        Try
            ' Marks grid errors as handled, so the grid's own error display does not appear.
            e.Handled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub grdCatalagoGastos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdCatalagoGastos.KeyDown
        Try
            ' Tab leaves the grid for the Aceptar button instead of moving between cells.
            If (e.KeyCode = Keys.Tab) Then
                btnCatalagoGastosAceptar.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCatalagoGastos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdCatalagoGastos.KeyPress
        Try

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub grdCatalagoGastos_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles grdCatalagoGastos.PreviewKeyDown
        Try

            ' Escape closes the catalog panel and discards its rows, but only while both the panel
            ' and the grid are visible.
            If (e.KeyCode = Keys.Escape) Then
                If pnlCatalagoGastos.Visible Then
                    If grdCatalagoGastos.Visible Then
                        pnlCatalagoGastos.Visible = False
                        ldtCatalagoGastos.Clear()
                    End If
                End If
            End If

            If (e.KeyCode = Keys.Enter) Then
                ' Enter first commits any cell still being edited. UpdateData makes the
                ' Before/AfterColUpdate checks run before focus moves.
                If grdCatalagoGastos.EditActive = True Then
                    grdCatalagoGastos.UpdateData()
                End If

                Dim colIndex As Integer = grdCatalagoGastos.Col

                Select Case colIndex
                    Case 1

                        ' On the last visible row, focus passes through the grid to the Aceptar
                        ' button, mirroring the end of AfterColUpdate.
                        If grdCatalagoGastos.Row = grdCatalagoGastos.VisibleRows - 1 Then
                            grdCatalagoGastos.Focus()
                            btnCatalagoGastosAceptar.Focus()
                        Else
                            grdCatalagoGastos.Focus()
                        End If
                End Select


            End If

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCatalagoGastosCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatalagoGastosCancelar.Click
        Try
            ' Cancelling hides the panel and empties ldtCatalagoGastos before Limpiar runs, so
            ' unsaved catalog rows are lost.
            Me.pnlCatalagoGastos.Visible = False
            ldtCatalagoGastos.Clear()
            Limpiar()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCatalagoGastosAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatalagoGastosAceptar.Click
        Try
            ' Guardar is called with False and DialogResult.None before Limpiar and before the
            ' panel is hidden. If Guardar throws, the Catch shows the error and the panel stays
            ' open.
            Guardar(False, DialogResult.None)
            Limpiar()
            pnlCatalagoGastos.Visible = False
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
