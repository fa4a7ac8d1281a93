' Drives a cashier screen for selling prepaid airtime top-ups: it steps through four panels
' (carrier list, amount grid, phone number entry, payment entry), voids a sale through a reversal
' web service, and queries the balance of two providers. The carrier buttons store a code in
' TelefonicaSeleccionada before calling SeleccionarTelefonica, so that field must be set first.
' TeclaESC is the single back-navigation path; the Regresar button reuses it. Phone validation and
' TeclaESC share the lSalirValidatingTelefono1 flag, which decides whether leaving the phone box
' is blocked.
Imports ModuloVentas
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Input

Partial Public Class cajFrmVentasTiempoAire
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Carrier codes stored in TelefonicaSeleccionada by the buttons below, numbered 1 to 9.
    ''' </summary>
    Enum Telefonicas
        Telcel = 1
        Movistar = 2
        Iusacell = 3
        Unefon = 4
        Nextel = 5
        Virgin = 6
        MazTiempo = 7
        Tuenti = 8
        Cierto = 9
    End Enum

    ''' <summary>
    ''' Codes 1 to 4 of one provider's catalog, kept apart from Telefonicas because the numbers
    ''' carry a different meaning.
    ''' </summary>
    Enum Companias3V
        TelcelTAE = 1
        TelcelBajo = 2
        TelcelMedio = 3
        TelcelAlto = 4
    End Enum

    Enum Companias3VDigital
        Telcel = 1
    End Enum

    ''' <summary>
    ''' The numbering differs from Telefonicas: Movistar is 2 there but 1 here, and MazTiempo is 7
    ''' there but 8 here. A Telefonicas value therefore cannot be cast straight into this enum and
    ''' must be mapped by name.
    ''' </summary>
    Enum CompaniasServyTAE
        Movistar = 1
        Unefon = 2
        Iusacell = 3
        Nextel = 4
        Virgin = 5
        Cierto = 6
        Tuenti = 7
        MazTiempo = 8
    End Enum

#Region "DataLogic"
    ''' <summary>
    ''' Sends a reversal of the current sale to the Datalogic service. It returns True when the call
    ''' completes with a response and False when credentials are missing, the response is empty or
    ''' the call throws. Failures while building
    ''' the fields are rethrown, wrapped.
    ''' </summary>
    Private Function ReversoDatalogic() As Boolean
        Try
            'para reversos
            Dim lCampo(9) As WSDatalogic.cCampo
            Dim lRet() As WSDatalogic.cCampo
            Dim oTiempoAire As New WSDatalogic.PxUniversal()
            Dim iClsCifrador As New PXSecurity.Datalogic.Classes.PXCryptography
            lCampo(0) = New WSDatalogic.cCampo
            ' The iTipo codes tag each value's format for the service: NE for the numeric ids, FD
            ' for the date, HR for the time and AN for text.
            lCampo(0).iTipo = WSDatalogic.eTipo.NE
            lCampo(0).sCampo = "IDGRUPO"
            lCampo(0).sValor = iGrupo

            lCampo(1) = New WSDatalogic.cCampo
            lCampo(1).iTipo = WSDatalogic.eTipo.NE
            lCampo(1).sCampo = "IDCADENA"
            lCampo(1).sValor = iCadena

            lCampo(2) = New WSDatalogic.cCampo
            lCampo(2).iTipo = WSDatalogic.eTipo.NE
            lCampo(2).sCampo = "IDTIENDA"
            lCampo(2).sValor = iTienda

            lCampo(3) = New WSDatalogic.cCampo
            lCampo(3).iTipo = WSDatalogic.eTipo.NE
            lCampo(3).sCampo = "IDPOS"
            lCampo(3).sValor = iPos

            lCampo(4) = New WSDatalogic.cCampo
            lCampo(4).iTipo = WSDatalogic.eTipo.NE
            lCampo(4).sCampo = "IDCAJERO"
            lCampo(4).sValor = iCajero

            lCampo(5) = New WSDatalogic.cCampo
            lCampo(5).iTipo = WSDatalogic.eTipo.FD
            lCampo(5).sCampo = "FECHALOCAL"
            ' Day-first date and 24-hour time. A sale at 3:05:09 PM on 7 March of a given year
            ' sends "07/03/<year>" and "15:05:09".
            lCampo(5).sValor = Format(Now, "dd/MM/yyyy")

            lCampo(6) = New WSDatalogic.cCampo
            lCampo(6).iTipo = WSDatalogic.eTipo.HR
            lCampo(6).sCampo = "HORALOCAL"
            lCampo(6).sValor = Format(Now, "HH:mm:ss")

            lCampo(7) = New WSDatalogic.cCampo
            lCampo(7).iTipo = WSDatalogic.eTipo.NE
            lCampo(7).sCampo = "TRANSACCION"
            lCampo(7).sValor = iTransaccion

            lCampo(8) = New WSDatalogic.cCampo
            lCampo(8).iTipo = WSDatalogic.eTipo.AN
            lCampo(8).sCampo = "SKU"
            lCampo(8).sValor = lSKU

            lCampo(9) = New WSDatalogic.cCampo
            lCampo(9).iTipo = WSDatalogic.eTipo.AN
            lCampo(9).sCampo = "REFERENCIA"
            ' Only the phone number is encrypted with sKey, and bEncriptado tells the service to
            ' decrypt it. An exception from the encryption reaches the outer Catch, not the inner
            ' one.
            lCampo(9).sValor = iClsCifrador.PXEncryptFX(lNumeroTelefono, sKey)
            lCampo(9).bEncriptado = True
            ' The authorization number is sent only when one exists (nonzero). ReDim Preserve
            ' keeps the ten fields already built and adds slot 10.
            If iAuto <> 0 Then
                ReDim Preserve lCampo(10)
                lCampo(10) = New WSDatalogic.cCampo
                lCampo(10).sCampo = "AUTORIZACION"
                lCampo(10).sValor = iAuto
                lCampo(10).bEncriptado = False
                lCampo(10).iTipo = WSDatalogic.eTipo.NE
            End If

            Try
                Dim credentials As New System.Net.NetworkCredential
                ' Or evaluates both sides. Exit Function leaves the Boolean result at its default
                ' False, so a missing user or password reports failure just like an empty
                ' response.
                If (sUsuario = "" Or sContraseña = "") Then
                    mostrarMensaje("Imposible conectar al WS porque no hay credenciales de autenticación", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Exit Function
                End If
                credentials.Password = sContraseña
                credentials.UserName = sUsuario
                oTiempoAire.Credentials = credentials

                ' iTimeOut is in seconds and the proxy expects milliseconds, so 30 becomes 30000.
                oTiempoAire.Timeout = iTimeOut * 1000
                oTiempoAire.Url = sURL
                lRet = oTiempoAire.Reversa(lCampo)
                ' If Reversa returns Nothing, reading Length throws, and the Catch below turns
                ' that into a shown message and False.
                If lRet.Length = 0 Then
                    ' No se recibió respuesta
                    Return False
                End If
            Catch ex As Exception
                mostrarMensaje(ex.ToString(), cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
                Return False
            End Try

            Return True
        Catch ex As Exception
            Throw New Exception("No se pudo generar el reverso con Datalogic", ex)
        End Try
    End Function
#End Region


    ''' <summary>
    ''' The first visible panel in the order carrier, amount, phone, payment decides the branch, and
    ''' each branch goes back one step. On the carrier panel, ESC disposes the form instead.
    ''' </summary>
    Private Sub TeclaESC()
        Try
            If pnlTelefonicas.Visible Then
                Me.Dispose()
                Exit Sub

            ElseIf pnlMonto.Visible Then
                ' Each back step clears CerrarPantallaEsc, so the same key press is not also
                ' treated as a request to close the screen.
                CerrarPantallaEsc = False
                pnlMonto.Visible = False
                pnlTelefonicas.Visible = True

                ' Going back to the carrier list drops the amounts loaded for the previous carrier
                ' and resets the total.
                ServiciosDS.detalleTelefonicaDT.Clear()
                lblImporteTotalVenta.Text = "$ 0.00"

                lblEncabezadoForma.Text = "Recargas TAE"
                btnRegresar.Visible = False
                grdTelefonicas.Focus()

            ElseIf pnlNumTelefono.Visible Then
                CerrarPantallaEsc = False
                pnlNumTelefono.Visible = False

                ' The flag is raised before the phone box loses focus and is cleared. Otherwise
                ' txtTelefono1_Validating would cancel the move because the text is shorter than
                ' 10 characters.
                lSalirValidatingTelefono1 = True


                txtTelefono1.Text = ""
                ' Removes the "*" mask that validation applied, so the next number is typed in the
                ' clear.
                txtTelefono1.PasswordChar = ""
                txtTelefono2.Text = ""
                lblImporteTotalVenta.Text = "$ 0.00"

                pnlMonto.Visible = True
                ldtDetalleTelefonica.Clear()
                grdMontos.Focus()

            ElseIf pnlRegistroPago.Visible Then
                CerrarPantallaEsc = False
                txtImportePago.Value = 0
                lblCambio.Text = 0
                pnlRegistroPago.Visible = False
                pnlNumTelefono.Visible = True
                txtTelefono1.Text = ""
                txtTelefono1.PasswordChar = ""
                txtTelefono2.Text = ""
                ' Clearing lNumeroTelefono means a later step cannot reuse the number from the
                ' abandoned payment, and the continue button gets its entry-step caption back.
                lNumeroTelefono = ""
                btnContinuar.Text = "<ENTER> Continuar"

                txtTelefono1.Focus()
            End If
        Catch ex As Exception
            ' Rethrowing as a new Exception built from ex.ToString keeps the full original trace
            ' in the message but loses the original exception type.
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnRegresar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegresar.Click
        Try
            TeclaESC()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Whenever either navigation button receives focus, focus goes back to the input of the
    ''' visible panel, so Enter and the typed keys keep reaching the grid or text box.
    ''' </summary>
    Private Sub GotFocus_Botones(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegresar.GotFocus, btnContinuar.GotFocus
        Try
            If pnlTelefonicas.Visible = True Then
                grdTelefonicas.Focus()
            ElseIf pnlMonto.Visible = True Then
                grdMontos.Focus()
            ElseIf pnlNumTelefono.Visible = True Then
                txtTelefono1.Focus()
            ElseIf pnlRegistroPago.Visible = True Then
                txtImportePago.Focus()
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub txtTelefono1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTelefono1.Validating
        Try
            ' Moving to the close or back button skips validation, so the user can leave while the
            ' number is incomplete.
            Select Case Me.ActiveControl.Name
                Case "btnCerrar", "btnRegresar"
                    Exit Sub
            End Select

            ' Once a number has been accepted, or TeclaESC has set the flag, later focus changes
            ' are not checked again.
            If lSalirValidatingTelefono1 = True Then
                Exit Sub
            End If
            ' Fewer than 10 characters after trimming keeps focus in the box. For example,
            ' "5512345" has 7 characters and is rejected.
            If sender.Text.Trim.Length < 10 Then
                e.Cancel = True
                Exit Sub
            End If
            ' An accepted number is masked with "*" and the flag is raised, so the masked text is
            ' not validated again.
            sender.PasswordChar = "*"
            lSalirValidatingTelefono1 = True
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click

    End Sub

    Private Sub btnTelcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTelcel.Click
        Try
            ' The code must be stored before SeleccionarTelefonica runs, because that method is
            ' called with no argument. The same pattern repeats in each carrier button below.
            TelefonicaSeleccionada = Telefonicas.Telcel
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnMovistar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovistar.Click
        Try
            TelefonicaSeleccionada = Telefonicas.Movistar
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnIusacell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIusacell.Click
        Try
            TelefonicaSeleccionada = Telefonicas.Iusacell
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnUnefon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnefon.Click
        Try
            TelefonicaSeleccionada = Telefonicas.Unefon
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnNextel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextel.Click
        Try
            TelefonicaSeleccionada = Telefonicas.Nextel
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Sub Datalogic()

    End Sub


    Private Sub btnVirgin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVirgin.Click
        Try
            TelefonicaSeleccionada = Telefonicas.Virgin
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnMazTiempo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMazTiempo.Click
        Try
            TelefonicaSeleccionada = Telefonicas.MazTiempo
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnTuenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTuenti.Click
        Try
            TelefonicaSeleccionada = Telefonicas.Tuenti
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnCierto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCierto.Click
        Try
            TelefonicaSeleccionada = Telefonicas.Cierto
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnSaldo3V_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaldo3V.Click
        Try
            ' These locals have the same names as the fields ReversoDatalogic reads. They shadow
            ' those fields, so a balance query leaves the reversal credentials unchanged.
            Dim sUsuario As String
            Dim sContraseña As String
            Dim sURL As String
            Dim retorno As String
            Dim sErrorType As String
            Dim sError As String
            Dim bError As Boolean
            Dim fecha As DateTime

            sUsuario = lClsConfiguracionGeneral.prUsuario3VDigital
            sContraseña = lClsConfiguracionGeneral.prPassword3VDigital
            sURL = Me.lClsConfiguracionGeneral.prURL3VDigital
            retorno = ""
            bError = False
            sErrorType = ""
            sError = ""
            fecha = DateTime.Now

            ' The first argument selects which provider is queried: True here, False in
            ' btnSaldoServyTAE_Click. Both calls use the same method. The code reads retorno and
            ' bError back after the call as results. When bError is set, retorno is shown as the
            ' failure text instead of an amount.
            lClsServiciosElectronicos.consultarSaldoServyTAE(True, sUsuario, sContraseña, retorno, bError, sURL, sErrorType, sError, fecha)

            If (bError = False) Then
                mostrarMensaje("Saldo disponible: $" & retorno, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
            Else
                mostrarMensaje("No se pudo consultar el saldo " & retorno, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnSaldoServyTAE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaldoServyTAE.Click
        Try
            Dim sUsuario As String
            Dim sContraseña As String
            Dim sURL As String
            Dim retorno As String
            Dim sErrorType As String
            Dim sError As String
            Dim bError As Boolean
            Dim fecha As DateTime

            sUsuario = lClsConfiguracionGeneral.prUsuarioServyTAE
            sContraseña = lClsConfiguracionGeneral.prPasswordServyTAE
            sURL = Me.lClsConfiguracionGeneral.prURLServyTAE
            retorno = ""
            bError = False
            sErrorType = ""
            sError = ""
            fecha = DateTime.Now

            ' Same query as btnSaldo3V_Click, but with this provider's credentials and URL and the
            ' selector set to False.
            lClsServiciosElectronicos.consultarSaldoServyTAE(False, sUsuario, sContraseña, retorno, bError, sURL, sErrorType, sError, fecha)

            If (bError = False) Then
                mostrarMensaje("Saldo disponible: $" & retorno, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
            Else
                mostrarMensaje("No se pudo consultar el saldo " & retorno, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoError)
            End If
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub btnMasRecarga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasRecarga.Click
        Try
            ' 10 is outside the 1 to 9 range of Telefonicas, so SeleccionarTelefonica receives a
            ' code that matches no named carrier.
            TelefonicaSeleccionada = 10
            SeleccionarTelefonica()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub
End Class
