' Reprints a ticket from a ten-character folio typed or scanned into txtTicket, using the folio's
' first letter to pick the kind of document: sale, service, order, return, inventory list, cash
' in/out, customer payment or quote. The KeyDown handler calls BuscaTicket on Enter. On success or
' on Escape it hides the reprint panel and activates the last open form. BuscaTicket first checks
' the folio with BuscaFolio, passing the branch code and a kind code from 1 to 8, then asks the
' matching class to print. For sales and returns with the no-more-tickets option on, it opens a
' panel instead of printing and stores the folio and its kind in lFolioTicket and lTipoTicket. Two
' ribbon buttons open other forms by name, and a timer tick runs the update check.
Imports ProyectoBase
Imports ProyectoBase.cnfFrmBase
Imports ProyectoBase.cnfFrmModulos
Imports Torvavan.ConexionSQL
Imports ModuloVentas.Reportes
Imports System.ComponentModel
Imports System.Threading

Partial Public Class mdiFrmMenu
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"


    'Para los tickets

#End Region

    ''' <summary>
    ''' Enter triggers a search only when the trimmed text is exactly 10 characters, so "V000012345"
    ''' is searched while a 9- or 11-character entry is ignored and left in the box. After a search
    ''' the text is cleared either way, but only a successful search closes the reprint panel.
    ''' </summary>
    Private Sub txtTicket_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTicket.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                If txtTicket.Text.Trim.Length = 10 Then  'Si se presionó ENTER...
                    'Primero obtenemos el ticket del txtTicket
                    'Luego buscamos el ticket correspondiente
                    'Ahora generamos el ticket de recibo
                    'Antes de generarlo, validamos que el folion de pedido/venta exista y sea válido
                    If BuscaTicket(txtTicket.Text.Trim) Then
                        'Cuando termine de imprimir el ticket, limpiamos el txtTicket
                        txtTicket.Value = ""
                        pnlReimprimirTicket.Visible = False
                        pnlReimprimirTicket.Enabled = False
                        ' The last entry in OpenForms is taken as the form to return focus to once
                        ' the panel is hidden.
                        Dim IndiceForma As Integer = My.Application.OpenForms.Count - 1
                        My.Application.OpenForms(IndiceForma).Activate()
                    Else
                        'Se limpia el texto del TextBox
                        txtTicket.Value = ""
                        Exit Sub
                    End If
                End If
            End If
            ' Escape discards the input and closes the panel the same way a successful reprint
            ' does, without any search.
            If e.KeyCode = Keys.Escape Then
                txtTicket.Value = ""
                pnlReimprimirTicket.Visible = False
                pnlReimprimirTicket.Enabled = False
                Dim IndiceForma As Integer = My.Application.OpenForms.Count - 1
                My.Application.OpenForms(IndiceForma).Activate()
            End If

        Catch ex As Exception
            ' BuscaTicket catches its own errors, so an exception reaching here comes from the
            ' panel or form handling and is dropped silently.
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Returns True when a ticket was printed or the no-more-tickets panel was opened. Returns
    ''' False when the folio is not found, is cancelled, has an unknown first letter, or an
    ''' exception occurs. Each failure path shows its own message except exceptions, and the caller
    ''' relies on this result to decide whether to close the reprint panel.
    ''' </summary>
    Public Function BuscaTicket(ByVal folioTicket As String) As Boolean
        Try
            ' An empty folio makes Substring throw, and the Catch turns that into False; the key
            ' handler only passes 10-character text.
            Dim inicialTicket As String = folioTicket.Substring(0, 1)
            Select Case inicialTicket
                ' Sale folios use kind code 1 in BuscaFolio.
                Case "V"
                    'Buscamos si existe el folio de venta
                    If lClsConfiguracionGeneral.BuscaFolio(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, 1) = True Then
                        ' With no-more-tickets on, nothing prints here; the panel is reset to an
                        ' empty email, an empty postal code and an unchecked print box.
                        If lClsConfiguracionGeneral.prHabilitarNoMasTickets Then  'Si está habilitada la opción de No Más Tickets...

                            pnlNoMasTickets.Visible = True
                            txtNMTCorreoCliente.Text = ""
                            txtNMTCodigoPostal.Text = ""
                            chkNMTImprimirTicket.Checked = False
                            txtNMTCorreoCliente.Focus()
                            ' The reprint panel is closed here as well, since the no-more-tickets
                            ' panel takes its place.
                            txtTicket.Value = ""
                            pnlReimprimirTicket.Visible = False
                            pnlReimprimirTicket.Enabled = False
                            Dim IndiceForma As Integer = My.Application.OpenForms.Count - 1
                            My.Application.OpenForms(IndiceForma).Activate()

                            ' prImprimirTicketNMT decides whether the print-ticket checkbox and
                            ' its label are offered at all.
                            If lClsConfiguracionGeneral.prImprimirTicketNMT = True Then
                                chkNMTImprimirTicket.Visible = True
                                lblNMTImprimirTicket.Visible = True
                            Else
                                chkNMTImprimirTicket.Visible = False
                                lblNMTImprimirTicket.Visible = False
                            End If

                            ' These fields remain set after this method returns, so the open panel
                            ' still has the folio and its kind "V".
                            lFolioTicket = folioTicket
                            lTipoTicket = "V"

                            Return True

                        Else
                            ' Without the option, the sale ticket prints at once, using the till
                            ' code from configuration.
                            lClsVentas.TicketVenta(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False, False, "", "", "", 0)
                            Return True
                        End If
                    Else
                        cnfFrmBase.mostrarMensaje("Folio de venta no encontrado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If

                ' Service folios use kind code 2 and always print directly, with no
                ' no-more-tickets step.
                Case "S"
                    'Buscamos si el folio de servicio (recarga electrónica o pago de servicio) existe
                    If lClsConfiguracionGeneral.BuscaFolio(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, 2) = True Then
                        lClsVentas.TicketServiciosElectronicos(folioTicket, True, False, lClsConfiguracionGeneral, 0, New DataTable(), False)
                        Return True
                    Else
                        cnfFrmBase.mostrarMensaje("Folio no encontrado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If


                ' Order folios use kind code 3 and print directly.
                Case "P"
                    'Buscamos si el folio de pedido existe
                    If lClsConfiguracionGeneral.BuscaFolio(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, 3) = True Then
                        lClsPedidos.TicketPedido(folioTicket, True, lClsConfiguracionGeneral)
                        Return True
                    Else
                        cnfFrmBase.mostrarMensaje("Folio de pedido no encontrado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If


                ' Return folios use kind code 4 and follow the same pattern as sales. The return
                ' panel has no postal code field, and the stored kind is "D".
                Case "D"
                    'Buscamos si el folio de devolución existe
                    If lClsConfiguracionGeneral.BuscaFolio(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, 4) = True Then
                        If lClsConfiguracionGeneral.prHabilitarNoMasTickets Then  'Si está habilitada la opción de No Más Tickets...
                            pnlNMTDevoluciones.Visible = True
                            txtNMTCorreoClienteDevoluciones.Text = ""
                            chkNMTImprimirTicketDevoluciones.Checked = False
                            txtNMTCorreoClienteDevoluciones.Focus()
                            txtTicket.Value = ""
                            pnlReimprimirTicket.Visible = False
                            pnlReimprimirTicket.Enabled = False
                            Dim IndiceForma As Integer = My.Application.OpenForms.Count - 1
                            My.Application.OpenForms(IndiceForma).Activate()

                            If lClsConfiguracionGeneral.prImprimirTicketNMT = True Then
                                chkNMTImprimirTicketDevoluciones.Visible = True
                                lblNMTImprimirTicketDevoluciones.Visible = True
                            Else
                                chkNMTImprimirTicketDevoluciones.Visible = False
                                lblNMTImprimirTicketDevoluciones.Visible = False
                            End If

                            lFolioTicket = folioTicket
                            lTipoTicket = "D"

                            Return True
                        Else
                            lClsDevoluciones.TicketDevolucion(folioTicket, lClsConfiguracionGeneral.prCodigoCaja, True, lClsConfiguracionGeneral, False)
                            Return True
                        End If
                    Else
                        cnfFrmBase.mostrarMensaje("Folio de devolución no encontrado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If

                ' Inventory list folios use kind code 5 and are printed by lclsInvSelectivo.
                Case "L"
                    'Buscamos si el folio de listado de inventario existe
                    If lClsConfiguracionGeneral.BuscaFolio(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, 5) = True Then
                        lclsInvSelectivo.TicketListadoInventario(folioTicket, True, lClsConfiguracionGeneral)
                        Return True
                    Else
                        cnfFrmBase.mostrarMensaje("Folio de listado no encontrado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If

                ' Cash in/out folios use kind code 6 and print through lClsVentas.
                Case "C"
                    'Buscamos si el folio de Ingreso/Retiro de Caja existe
                    If lClsConfiguracionGeneral.BuscaFolio(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, 6) = True Then
                        lClsVentas.TicketIngresoRetiroCaja(folioTicket, "", 0, True, False, lClsConfiguracionGeneral)
                        Return True
                    Else
                        cnfFrmBase.mostrarMensaje("Folio de Ingreso/Retiro de Caja no encontrado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If
                ' Customer payment folios use kind code 7 and need more than BuscaFolio: the
                ' payment row is read and cancelled payments are refused.
                Case "A"
                    Dim lclsCliente As New ModuloCatalogos.Clientes(lcnConexion)
                    'Buscamos si el folio de listado de abono de cliente existe
                    If lClsConfiguracionGeneral.BuscaFolio(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, 7) = True Then
                        Dim liTblDatos As New ModuloCatalogos.ClientesDS.PagosDTDataTable
                        Dim lInfoUsuario As New Torvavan.TI.CalleRo.UsuarioLogueado(lcnConexion, "CLAVE_APLICACION")
                        Dim liFechaCancelacion As String
                        Dim liNombreUsuarioCancelacion As String = ""
                        ' Loads the payment rows for this folio and branch into liTblDatos. An
                        ' empty result is reported as not found even though BuscaFolio succeeded.
                        lclsCliente.traeDatos("venPagos", "upCPagos", liTblDatos, 2, "folioPago", folioTicket, "codigoSucursal", lClsConfiguracionGeneral.prCodigoSucursal)
                        If liTblDatos.Rows.Count = 0 Then
                            cnfFrmBase.mostrarMensaje("Folio de abono de cliente no encontrado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Return False
                        End If

                        If liTblDatos(0).cancelado Then
                            ' The cancellation date is formatted as day/abbreviated month/year
                            ' followed by the culture's short time, and both parts are
                            ' upper-cased.
                            liFechaCancelacion = liTblDatos(0).fechaCancelacion.Date.ToString("dd/MMM/yyyy").ToUpper & " " & String.Format("{0:t}", liTblDatos(0).fechaCancelacion).ToUpper
                            ' LoguearByID returns a string compared with "True". When it is
                            ' anything else, the user name stays empty and the message shows ''.
                            If lInfoUsuario.LoguearByID(liTblDatos(0).codigoUsuarioCancelacion, 1) = "True" Then
                                liNombreUsuarioCancelacion = lInfoUsuario.NombUsuario
                            End If
                            ' A cancelled payment uses an OK button instead of SinBotones and
                            ' returns False without printing.
                            cnfFrmBase.mostrarMensaje("Folio de abono de cliente Cancelado el dia '" + liFechaCancelacion + "' por el usuario '" + liNombreUsuarioCancelacion + "'", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            Return False
                        End If
                        lclsCliente.ticketPago(folioTicket, True, lClsConfiguracionGeneral, False)
                        Return True
                    Else
                        cnfFrmBase.mostrarMensaje("Folio de abono de cliente no encontrado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If
                ' Quote folios use kind code 8, and a new Cotizaciones object is built only after
                ' the folio is found.
                Case "Z"
                    'Buscamos si existe el folio de cotización
                    If lClsConfiguracionGeneral.BuscaFolio(folioTicket, lClsConfiguracionGeneral.prCodigoSucursal, 8) = True Then
                        Dim lclsCoti As New ModuloVentas.Cotizaciones(lcnConexion)

                        lclsCoti.TicketCotizacion(folioTicket, 0, True, lClsConfiguracionGeneral, False, False, "", "", "", 0)
                        Return True
                    Else
                        cnfFrmBase.mostrarMensaje("Folio de Cotización no encontrado", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        Return False
                    End If

                ' Any other first letter is rejected before any lookup.
                Case Else
                    'Código QR inválido
                    cnfFrmBase.mostrarMensaje("Folio no válido", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Return False

            End Select

        Catch ex As Exception
            ' Only an exception whose innermost message is exactly "239" shows the
            ' printer-unavailable message; every other exception returns False with no message.
            If ex.GetBaseException.Message = "239" Then
                lfrmBase.mostrarMensaje(Mensaje.impresoraNoDisponible)
            End If
            Return False
        End Try

    End Function

    Private Sub txtTicket_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTicket.Validating
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' lformaGeneral is cleared first so Instanciar receives an empty reference along with the form
    ''' name, the connection and the configuration. Errors are swallowed.
    ''' </summary>
    Private Sub btnCambioContraseña_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnCambioContraseña.Click
        Try
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "segFrmCambioContraseña", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub temporizadorDescargas_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles temporizadorDescargas.Elapsed
        Try
            If lActualizarSistema Then
                ' The timer is switched off while verificaActualizaciones runs, so a slow check
                ' does not overlap the next Elapsed. If the check throws, the Catch re-enables it
                ' as after a normal check; verificaActualizaciones clears lActualizarSistema on
                ' every exit, so later ticks do nothing in either case.
                temporizadorDescargas.Enabled = False

                'Revisamos si hay actualizaciones
                verificaActualizaciones()
                temporizadorDescargas.Enabled = True
            End If
        Catch ex As Exception
            ' The error is shown to the user, and the timer is then turned back on as after a
            ' normal check.
            lfrmBase.mostrarMensaje(ex)
            temporizadorDescargas.Enabled = True
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same pattern as the password change button, for the form named
    ''' "cajFrmRegistroFacturas"; errors are also swallowed.
    ''' </summary>
    Private Sub btnFacturacion_Click(ByVal sender As System.Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnFacturacion.Click
        Try
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "cajFrmRegistroFacturas", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
        Catch ex As Exception

        End Try
    End Sub

End Class
