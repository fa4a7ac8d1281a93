' Drives a three-step airtime top-up on this form: carrier, then amount, then phone number, ending
' on the payment panel. Each step hides the previous panel, shows the next one and moves focus to
' its input. The steps share form state. SeleccionarTelefonica loads
' ServiciosDS.detalleTelefonicaDT for TelefonicaSeleccionada. SeleccionarMonto copies the rows for
' the chosen grid amount into ldtDetalleTelefonica. SeleccionarTelefono reads the first of those
' rows again and stores lNumeroTelefono. The calls must happen in that order, because each step
' reads what the one before it filled.
Partial Public Class cajFrmVentasTiempoAire
    Inherits cnfFrmBase

    ''' <summary>
    ''' Moves to the amount step for the carrier in TelefonicaSeleccionada (1 to 10). Always returns
    ''' False, and any exception is shown to the user.
    ''' </summary>
    Private Function SeleccionarTelefonica() As Boolean

        Try

            ' If TelefonicaSeleccionada matches no case below, this stays Nothing and the header
            ' reads just "Recargas TAE - ".
            Dim telefonica As String

            Select Case TelefonicaSeleccionada
                Case Telefonicas.Telcel
                    telefonica = "Telcel"
                Case Telefonicas.Movistar
                    telefonica = "Movistar"
                Case Telefonicas.Iusacell
                    telefonica = "AT&T-Iusacell"
                Case Telefonicas.Unefon
                    telefonica = "Unefón"
                Case Telefonicas.Nextel
                    telefonica = "AT&T-NXTL"
                Case Telefonicas.Virgin
                    telefonica = "Virgin Mobile"
                Case Telefonicas.MazTiempo
                    telefonica = "Maz Tiempo"
                Case Telefonicas.Tuenti
                    telefonica = "Tuenti"
                Case Telefonicas.Cierto
                    telefonica = "Cierto"
                Case 10
                    telefonica = "Mas Recarga"
            End Select

            lblEncabezadoForma.Text = "Recargas TAE - " & telefonica
            pnlMonto.Visible = True
            pnlNumTelefono.Visible = False
            pnlTelefonicas.Visible = False

            ' Picks the code passed to the detail load. A proveedor of 3 or less passes through
            ' unchanged, so 2 gives 2. Digital3V gives 5 only when servyTAEActivo is True and the
            ' carrier code is above 1, and 4 otherwise. ServyTAE always gives 5. Any other
            ' proveedor leaves the Integer default of 0.
            Dim telefonicaBD As Integer
            If proveedor <= 3 Then

                telefonicaBD = proveedor

            ElseIf proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.Digital3V Then

                If servyTAEActivo = True And TelefonicaSeleccionada > 1 Then
                    telefonicaBD = 5
                Else
                    telefonicaBD = 4
                End If


            ElseIf proveedor = ModuloVentas.ServiciosElectronicos.ProveeedorTAE.ServyTAE Then

                telefonicaBD = 5

            End If

            ' Fills detalleTelefonicaDT, the table that SeleccionarMonto later filters by
            ' codigoServicioElectronico, so this load must come before an amount is picked.
            lClsServiciosElectronicos.FillDataDetalleTelefonica(0, TelefonicaSeleccionada, telefonicaBD, ServiciosDS.detalleTelefonicaDT, 2)


            Select Case TelefonicaSeleccionada
                Case Telefonicas.Telcel
                    pbMonto.BackgroundImage = My.Resources.LogoTelefonicaTelcel
                    pbNumeroTelefono.BackgroundImage = My.Resources.LogoTelefonicaTelcel
                    pbRegistroPago.BackgroundImage = My.Resources.LogoTelefonicaTelcel
                Case Telefonicas.Movistar
                    pbMonto.BackgroundImage = My.Resources.LogoTelefonicaMovistar
                    pbNumeroTelefono.BackgroundImage = My.Resources.LogoTelefonicaMovistar
                    pbRegistroPago.BackgroundImage = My.Resources.LogoTelefonicaMovistar
                Case Telefonicas.Iusacell
                    pbMonto.BackgroundImage = My.Resources.ATTIUSATrans
                    pbNumeroTelefono.BackgroundImage = My.Resources.ATTIUSATrans
                    pbRegistroPago.BackgroundImage = My.Resources.ATTIUSATrans
                Case Telefonicas.Unefon
                    pbMonto.BackgroundImage = My.Resources.LogoUnefon
                    pbNumeroTelefono.BackgroundImage = My.Resources.LogoUnefon
                    pbRegistroPago.BackgroundImage = My.Resources.LogoUnefon
                Case Telefonicas.Nextel
                    pbMonto.BackgroundImage = My.Resources.Logo_ATT_Trans
                    pbNumeroTelefono.BackgroundImage = My.Resources.Logo_ATT_Trans
                    pbRegistroPago.BackgroundImage = My.Resources.Logo_ATT_Trans
                Case Telefonicas.Virgin
                    pbMonto.BackgroundImage = My.Resources.Virgin1
                    pbNumeroTelefono.BackgroundImage = My.Resources.Virgin1
                    pbRegistroPago.BackgroundImage = My.Resources.Virgin1
                Case Telefonicas.MazTiempo
                    pbMonto.BackgroundImage = My.Resources.MAZTIEMPO_Chico
                    pbNumeroTelefono.BackgroundImage = My.Resources.MAZTIEMPO_Chico
                    pbRegistroPago.BackgroundImage = My.Resources.MAZTIEMPO_Chico
                Case Telefonicas.Tuenti
                    pbMonto.BackgroundImage = My.Resources.tuenti_logo
                    pbNumeroTelefono.BackgroundImage = My.Resources.tuenti_logo
                    pbRegistroPago.BackgroundImage = My.Resources.tuenti_logo
                Case Telefonicas.Cierto
                    pbMonto.BackgroundImage = My.Resources.cierto_logo
                    pbNumeroTelefono.BackgroundImage = My.Resources.cierto_logo
                    pbRegistroPago.BackgroundImage = My.Resources.cierto_logo
                Case 10
                    pbMonto.BackgroundImage = My.Resources.Logo_Mas_Recargas_1
                    pbNumeroTelefono.BackgroundImage = My.Resources.Logo_Mas_Recargas_1
                    pbRegistroPago.BackgroundImage = My.Resources.Logo_Mas_Recargas_1
            End Select
            ' Zoom is applied after the Select, so the layout is set even when no logo case
            ' matched.
            pbMonto.BackgroundImageLayout = ImageLayout.Zoom
            pbNumeroTelefono.BackgroundImageLayout = ImageLayout.Zoom
            pbRegistroPago.BackgroundImageLayout = ImageLayout.Zoom

            btnRegresar.Visible = True

            ' Resets the grid cursor to the first cell and gives it focus, so the keyboard picks
            ' an amount straight away.
            grdMontos.Row = 0
            grdMontos.Col = 0
            grdMontos.Focus()

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try

    End Function

    Private Function SeleccionarMonto() As Boolean

        Try

            Dim filasDetalle As ModuloVentas.ServiciosDS.detalleTelefonicaDTRow()
            ' Builds the filter from the selected grid row's codigoServicioElectronico cell. A
            ' cell value the expression can't parse makes Select throw, which the Catch below
            ' reports.
            filasDetalle = ServiciosDS.detalleTelefonicaDT.Select("codigoServicioElectronico = " & grdMontos.Item(grdMontos.Row, "codigoServicioElectronico") & "")

            ' Clearing first leaves only the chosen amount's rows, so the display below and
            ' SeleccionarTelefono never see rows from an earlier pick.
            ldtDetalleTelefonica.Clear()

            Dim fila As ModuloVentas.ServiciosDS.detalleTelefonicaDTRow
            For Each fila In filasDetalle
                With fila

                    ldtDetalleTelefonica.AdddetalleTelefonicaDTRow(.codigoServicioElectronico, .SKU, .descripcion, .telefonica, .importe, .tasaIVA, .cobrarComision, .importeComision, .tasaIVAComision)

                End With
            Next

            If ldtDetalleTelefonica.Rows.Count > 0 Then
                ' Only the first matching row drives the commission and total labels.
                With ldtDetalleTelefonica(0)

                    ' The commission labels are shown only when cobrarComision is 1. Both labels
                    ' are hidden for any other value.
                    If .cobrarComision = 1 Then
                        lblComision.Visible = True
                        Label3.Visible = True
                        lblComision.Text = Format(Math.Round(.importeComision, 2), "$ ###,###,##0.00")
                    Else
                        lblComision.Visible = False
                        Label3.Visible = False
                    End If

                    ' The total always adds importeComision, even when cobrarComision is not 1.
                    ' For example, importe 10.5 and importeComision 1.25 give "$ 11.75", and
                    ' 1234.5 formats as "$ 1,234.50".
                    lblImporteTotalVenta.Text = Format(Math.Round(.importe + .importeComision, 2), "$ ###,###,##0.00")

                End With
            End If

            pnlTelefonicas.Visible = False
            pnlMonto.Visible = False
            pnlNumTelefono.Visible = True
            txtTelefono1.Focus()
            ' Clears any number kept from an earlier sale before the phone step starts.
            lNumeroTelefono = ""
            txtTelefono1.Focus()

            ' True marks a completed step. An exception skips this and the function returns the
            ' default False.
            Return True

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try

    End Function

    Private Function SeleccionarTelefono() As Boolean

        Try

            ' The number is typed twice. An empty first field shows message 64, clears the second
            ' field and turns masking off in the first.
            If txtTelefono1.Text.Trim.Length = 0 Then
                mostrarMensaje(64)
                txtTelefono2.Text = ""
                txtTelefono1.PasswordChar = ""
                txtTelefono1.Focus()
                Return False
            End If

            ' An empty second field clears both fields, so the user starts the pair again.
            If txtTelefono2.Text.Trim.Length = 0 Then
                mostrarMensaje(64)
                txtTelefono1.Text = ""
                txtTelefono2.Text = ""
                txtTelefono1.PasswordChar = ""
                txtTelefono1.Focus()
                Return False
            End If

            ' The comparison trims both fields. A mismatch shows message 63 and clears both.
            If txtTelefono1.Text.Trim <> txtTelefono2.Text.Trim Then
                mostrarMensaje(63)
                txtTelefono2.Text = ""
                txtTelefono1.Text = ""
                txtTelefono1.Focus()
                txtTelefono1.PasswordChar = ""
                Return False
            End If



            ' Recomputes the same commission and total labels from the row that SeleccionarMonto
            ' stored, so the payment panel shows the selected amount.
            If ldtDetalleTelefonica.Rows.Count > 0 Then
                With ldtDetalleTelefonica(0)

                    If .cobrarComision = 1 Then
                        lblComision.Visible = True
                        Label3.Visible = True
                        lblComision.Text = Format(Math.Round(.importeComision, 2), "$ ###,###,##0.00")
                    Else
                        lblComision.Visible = False
                        Label3.Visible = False
                    End If

                    lblImporteTotalVenta.Text = Format(Math.Round(.importe + .importeComision, 2), "$ ###,###,##0.00")

                End With
            End If

            ' Stores the untrimmed first field. " 5512345678" passes the trimmed comparison and is
            ' saved with its leading space.
            lNumeroTelefono = txtTelefono1.Text
            pnlNumTelefono.Visible = False
            pnlRegistroPago.Visible = True
            btnContinuar.Text = "<F12> Procesar"
            ' Resets the change shown to "$ 0.00" and empties the payment field before
            ' CalculaPagos runs on the cleared values.
            lblCambio.Text = Format(0, "$ ###,###,##0.00")
            txtImportePago.Value = ""
            txtImportePago.Focus()
            CalculaPagos()

            Return True

        Catch ex As Exception
            mostrarMensaje(ex)

        End Try

    End Function

End Class
