Imports System.IO.Ports
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports ProyectoBase
Imports ProyectoBase.Ventas.Caja
Imports Torvavan.ConexionSQL
Imports ProyectoBase.Ventas
Imports Torvavan.TI.CalleRo
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalReportHelper
Imports BelvoVio.Sistema
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports SyteTia
Imports System.Data.SqlClient
Imports Torvavan.TI.CalleRo.Archivo
Imports Microsoft.Office.Interop.Excel
Imports Ionic.Zip

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

    ''' <summary>
    ''' Reports whether anything on the screen differs from what was loaded, returning True at the
    ''' first difference found. Each control's Tag is compared with its current value, so the Tag
    ''' must hold the loaded value in the same form the comparison reads (text, Checked state or
    ''' selected value).
    ''' </summary>
    Public Function Cambios() As Boolean
        ' One Try wraps every check, so an exception from any control read, bitmap cast or section
        ' helper such as CambiosLayOuts ends the whole check. No partial answer is returned.
        Try
            ' With no stored configuration, everything counts as a change, even if the user has
            ' typed nothing.
            If Not lExisteConfiguracion Then
                ' Returning here skips every Tag read below, so the Tags do not need to be filled
                ' in when no configuration exists yet.
                Return True
            End If

            ' These comparisons are late-bound on Object. A Tag that is Nothing compares equal to
            ' an empty string, so a blank field with no Tag does not count as changed.
            If txtEmpresa.Tag <> txtEmpresa.Value Then
                ' The company-data text editors in this block are read through Value, so each of
                ' their Tags must have been filled from Value at load time. Filling it from Text
                ' could make an unedited field report a change.
                Return True
            ElseIf txtNombreComercial.Tag <> txtNombreComercial.Value Then
                Return True
            ElseIf cboPais.Tag <> cboPais.SelectedValue Then
                ' The country combo is read by SelectedValue, while the state and municipality
                ' combos that follow are read by Text. This Tag must therefore hold the key, and
                ' theirs must hold the shown wording.
                Return True
            ElseIf cboEstado.Tag <> cboEstado.Text Then
                Return True
            ElseIf cboMunicipio.Tag <> cboMunicipio.Text Then
                Return True
            ElseIf txtCiudad.Tag <> txtCiudad.Value Then
                Return True
            ElseIf txtCodigoPostal.Tag <> txtCodigoPostal.Value.ToString.Trim Then
                ' The postal code is converted to a string and trimmed, so "12345 " on screen
                ' matches a Tag of "12345". A Value of Nothing makes ToString throw, and that
                ' lands in the Catch.
                Return True
            ElseIf cboColonia.Tag <> cboColonia.Text.Trim Then
                ' Because of the Trim, spaces typed after a colony name do not count as a change.
                ' The issue-address colony further down is compared without trimming, so there a
                ' trailing space does count.
                Return True
            ElseIf txtDireccion.Tag <> txtDireccion.Value Then
                Return True
            ElseIf txtTelefono.Tag <> txtTelefono.Value Then
                Return True
            ElseIf txtRFC.Tag <> txtRFC.Value Then
                Return True
            ElseIf chkDatosEmpresa.Tag <> chkDatosEmpresa.Checked Then
                ' For check boxes the Tag is compared with the Boolean Checked state. It must hold
                ' the state read at load time, not the control's caption.
                Return True

            ElseIf cboExpedidoPais.Tag <> cboExpedidoPais.SelectedValue Then
                ' The issue-address block repeats the company-address pattern: SelectedValue for
                ' the country, and Text for state, municipality and colony.
                Return True
            ElseIf cboExpedidoEstado.Tag <> cboExpedidoEstado.Text Then
                Return True
            ElseIf cboExpedidoMunicipio.Tag <> cboExpedidoMunicipio.Text Then
                Return True
            ElseIf txtExpedidoCiudad.Tag <> txtExpedidoCiudad.Value Then
                Return True
            ElseIf txtExpedidoCP.Tag <> txtExpedidoCP.Value.ToString Then
                ' The issue-address postal code is converted with ToString but not trimmed, unlike
                ' txtCodigoPostal above. Here "12345 " and "12345" differ.
                Return True
            ElseIf cboExpedidoColonia.Tag <> cboExpedidoColonia.Text Then
                Return True
            ElseIf txtExpedidoDireccion.Tag <> txtExpedidoDireccion.Value Then
                Return True

            ElseIf chkImprimirLogoEmpresaEnFactura.Tag <> chkImprimirLogoEmpresaEnFactura.Checked Then
                Return True
            ElseIf txtTasaIVA.Tag <> txtTasaIVA.Value.ToString Then
                ' Numeric editors are compared through the text that ToString gives, so the Tag
                ' must be stored in exactly that format. A Tag of "16" against a value whose
                ' ToString is "16.00" counts as a change even though the rate is equal.
                Return True
            ElseIf txtUtilidadMinima.Tag <> txtUtilidadMinima.Value.ToString Then
                Return True
            ElseIf chkRestringirMargen.Tag <> chkRestringirMargen.Checked Then
                Return True
            ElseIf chkImprimirTickets.Tag <> chkImprimirTickets.Checked Then
                Return True
            ElseIf cboRedondeos.Tag <> cboRedondeos.SelectedItem Then
                ' Rounding is compared through SelectedItem, the list entry itself, rather than
                ' SelectedValue or Text. Its Tag must hold an object that compares equal to that
                ' entry.
                Return True
            ElseIf txtTiempoVigenciaCotizacion.Tag <> txtTiempoVigenciaCotizacion.Value.ToString Then
                Return True
            ElseIf chkApartarInventario.Tag <> chkApartarInventario.Checked Then
                Return True
            ElseIf chkCPPagoTarjeta.Tag <> chkCPPagoTarjeta.Checked Then
                Return True

            ElseIf txtURLCDP.Tag <> txtURLCDP.Text Then
                ' From here on, text fields are compared through Text rather than Value, so their
                ' Tags must be filled from Text when the form loads.
                Return True
            ElseIf txtCompañia.Tag <> txtCompañia.Text Then
                Return True
            ElseIf txtBranch.Tag <> txtBranch.Text Then
                Return True
            ElseIf txtUsuario.Tag <> txtUsuario.Text Then
                Return True
            ElseIf txtContraseña.Tag <> txtContraseña.Text Then
                Return True
            ElseIf txtMerchant.Tag <> txtMerchant.Text Then
                Return True
            ElseIf chkLDIPagoTarjeta.Tag <> chkLDIPagoTarjeta.Checked Then
                Return True
            ElseIf chkLDITAE.Tag <> chkLDITAE.Checked Then
                Return True
            ElseIf chkPagoEmpresasLDI.Tag <> chkPagoEmpresasLDI.Checked Then
                Return True
            ElseIf txtServidor.Tag <> txtServidor.Text Then
                Return True
            ElseIf txtPuerto.Tag <> txtPuerto.Text Then
                ' The port is compared as raw text, so "0443" and "443" differ even though they
                ' name the same number.
                Return True
            ElseIf txtEmpresaLDI.Tag <> txtEmpresaLDI.Text Then
                Return True


            ElseIf chkPTPagoElectronico.Tag <> chkPTPagoElectronico.Checked Then
                Return True
            ElseIf chkPTTAE.Tag <> chkPTTAE.Checked Then
                Return True

            ElseIf chkPermitirSalidas.Tag <> chkPermitirSalidas.Checked Then
                Return True
            ElseIf chkPedidosReposicion.Tag <> chkPedidosReposicion.Checked Then
                Return True
            ElseIf txtRutaRespaldo.Tag <> txtRutaRespaldo.Text Then
                Return True
            ElseIf chkRespaldoAutomatico.Tag <> chkRespaldoAutomatico.Checked Then
                Return True
            ElseIf txtRutaImpresora.Tag <> txtRutaImpresora.Text Then
                Return True
            ElseIf cboImpresora.Tag <> cboImpresora.SelectedValue Then
                ' The printer combo is compared by SelectedValue, so its Tag must hold the value
                ' member and not the printer name as shown in the list.
                Return True
            ElseIf chkUtilizarCajonDinero.Tag <> chkUtilizarCajonDinero.Checked Then
                Return True


            ElseIf txtNumeroAfiliacionLDI.Tag <> txtNumeroAfiliacionLDI.Text Then
                Return True
            ElseIf rdbPinPad.Tag <> rdbPinPad.Checked Then
                ' Only rdbPinPad from its option group is compared. A switch inside that group is
                ' detected only when it changes rdbPinPad's own Checked state.
                Return True

            ElseIf txtDiasVenta.Tag <> txtDiasVenta.Text Then
                ' Day counts, column counts, months, percentages and timeouts in this part are
                ' compared as raw Text. Leading zeros or added decimals make a field count as
                ' changed.
                Return True

            ElseIf txtColumnasTicket.Tag <> txtColumnasTicket.Text Then
                Return True

            ElseIf rdbPrecioPublico.Tag <> rdbPrecioPublico.Checked Then
                ' Each price option is checked separately. Moving the selection between them flips
                ' at least one Checked state, so any switch is caught here.
                Return True
            ElseIf rdbPrecioUno.Tag <> rdbPrecioUno.Checked Then
                Return True
            ElseIf rdbPrecioDos.Tag <> rdbPrecioDos.Checked Then
                ' This is the last price option compared. Together with the two before it, any
                ' move of the price selection flips one of these three states.
                Return True
            ElseIf chkPedirLoteCaducidad.Tag <> chkPedirLoteCaducidad.Checked Then
                Return True
            ElseIf txtMesesCaducidadMinimo.Tag <> txtMesesCaducidadMinimo.Text Then
                Return True
            ElseIf txtNombreProveedorPedidos.Tag <> txtNombreProveedorPedidos.Text Then
                Return True
            ElseIf txtPorcentajeVentajaProveedor.Tag <> txtPorcentajeVentajaProveedor.Text Then
                Return True
            ElseIf txtUsuarioSALUTIS.Tag <> txtUsuarioSALUTIS.Text Then
                Return True
            ElseIf txtContraseñaSALUTIS.Tag <> txtContraseñaSALUTIS.Text Then
                Return True
            ElseIf txtRegimenFiscal.Tag <> txtRegimenFiscal.Text Then
                Return True
            ElseIf chkCambiarVendedor.Tag <> chkCambiarVendedor.Checked Then
                Return True
            ElseIf chkDataLogicTAE.Tag <> chkDataLogicTAE.Checked Then
                ' Each provider block from here on (Datalogic, NMT, PONI, 3V, ServyTAE) follows
                ' the same shape: an enabling check box compared by Checked, then its connection
                ' fields compared by Text.
                Return True
            ElseIf txtDatalogicUsuario.Tag <> txtDatalogicUsuario.Text Then
                Return True
            ElseIf txtDatalogicContraseña.Tag <> txtDatalogicContraseña.Text Then
                Return True
            ElseIf txtDatalogicGrupo.Tag <> txtDatalogicGrupo.Text Then
                Return True
            ElseIf txtDatalogicCadena.Tag <> txtDatalogicCadena.Text Then
                Return True
            ElseIf txtDatalogicTienda.Tag <> txtDatalogicTienda.Text Then
                Return True
            ElseIf txtDatalogicKey.Tag <> txtDatalogicKey.Text Then
                Return True

            ElseIf txtDatalogicTimeOut.Tag <> txtDatalogicTimeOut.Text Then
                Return True
            ElseIf txtDatalogicUrl.Tag <> txtDatalogicUrl.Text Then
                Return True
            ElseIf txtInfoTicket.Tag <> txtInfoTicket.Text Then
                Return True
            ElseIf chkImprimirIVA.Tag <> chkImprimirIVA.Checked Then
                Return True
            ElseIf chkRecibirAbonoOperativo.Tag <> chkRecibirAbonoOperativo.Checked Then
                Return True
            ElseIf chkResumenDiarioTicket.Tag <> chkResumenDiarioTicket.Checked Then
                Return True
            ElseIf chkNMTHabilitar.Tag <> chkNMTHabilitar.Checked Then
                Return True
            ElseIf txtNMTCIF.Tag <> txtNMTCIF.Text Then
                Return True
            ElseIf txtNMTStoreCode.Tag <> txtNMTStoreCode.Text Then
                Return True
            ElseIf txtNMTUsuario.Tag <> txtNMTUsuario.Text Then
                Return True
            ElseIf txtNMTPassword.Tag <> txtNMTPassword.Text Then
                Return True
            ElseIf txtNMTExtras.Tag <> txtNMTExtras.Text Then
                Return True
            ElseIf chkImprimirTicketNMT.Tag <> chkImprimirTicketNMT.Checked Then
                Return True
            ElseIf txtNMTStoreSerialNumber.Tag <> txtNMTStoreSerialNumber.Text Then
                Return True
            ElseIf chkResumenDiarioIngresoOperativo.Tag <> chkResumenDiarioIngresoOperativo.Checked Then
                Return True
            ElseIf chkDatalogicPS.Tag <> chkDatalogicPS.Checked Then
                Return True
            ElseIf chkPIHabilitarRemesas.Tag <> chkPIHabilitarRemesas.Checked Then
                Return True
            ElseIf txtPIUsuarioPONI.Tag <> txtPIUsuarioPONI.Text Then
                Return True
            ElseIf txtPIPasswordPONI.Tag <> txtPIPasswordPONI.Text Then
                Return True
            ElseIf txtPIIDPVPONI.Tag <> txtPIIDPVPONI.Text Then
                Return True
            ElseIf chk3VDigital.Tag <> chk3VDigital.Checked Then
                Return True
            ElseIf txt3VURL.Tag <> txt3VURL.Text Then
                Return True
            ElseIf txt3VUsuario.Tag <> txt3VUsuario.Text Then
                Return True
            ElseIf txt3VPassword.Tag <> txt3VPassword.Text Then
                Return True
            ElseIf txt3VTimeOut.Tag <> txt3VTimeOut.Text Then
                Return True
            ElseIf chkServyTAE.Tag <> chkServyTAE.Checked Then
                Return True
            ElseIf txtServyTAEURL.Tag <> txtServyTAEURL.Text Then
                Return True
            ElseIf txtServyTAEUsuario.Tag <> txtServyTAEUsuario.Text Then
                Return True
            ElseIf txtServyTAEPassword.Tag <> txtServyTAEPassword.Text Then
                Return True
            ElseIf txtServyTAETimeOut.Tag <> txtServyTAETimeOut.Text Then
                ' This is the last field comparison. Reaching the logo check below means every
                ' field Tag matched its control.
                Return True
            End If


            ' The logo is only checked after every field above matched. With no loaded data, any
            ' picture on screen counts as a change.
            If Not lClsConfiguracionGeneral.HayDatos And Not picLogoEmpresa.Image Is Nothing Then
                ' And evaluates both sides here, so HayDatos and the picture are both read before
                ' the decision. Stored data missing while a picture is shown means the user added
                ' a logo.
                Return True
            Else
                ' Without stored data and without a picture on screen, this branch is skipped and
                ' the logo counts as unchanged.
                If lClsConfiguracionGeneral.HayDatos Then
                    ' Both a stored logo and a shown picture exist, so their content has to be
                    ' compared rather than just their presence.
                    If Not lClsConfiguracionGeneral.prLogoEmpresa Is Nothing And Not picLogoEmpresa.Image Is Nothing Then
                        ' Both images are handled as Bitmap so GetPixel can read them. The cast
                        ' happens inside the Try, so a failure ends in the wrapped exception
                        ' below.
                        Dim bmp1 As Bitmap = CType(lClsConfiguracionGeneral.prLogoEmpresa, Bitmap)
                        Dim bmp2 As Bitmap = CType(picLogoEmpresa.Image, Bitmap)

                        ' Sizes are compared first. After this the pixel loop can index both
                        ' bitmaps with the same bounds without going out of range.
                        If bmp1.Height <> bmp2.Height Then Return True
                        ' Comparing both dimensions lets a resized logo end the check without
                        ' reading any pixel.
                        If bmp1.Width <> bmp2.Width Then Return True

                        ' This is a pixel-by-pixel comparison that stops at the first difference.
                        ' An unchanged 200×100 logo costs 20,000 GetPixel calls on each bitmap.
                        For y As Integer = 0 To bmp1.Height - 1
                            For x As Integer = 0 To bmp1.Width - 1
                                ' GetPixel returns a Color for each bitmap at the same
                                ' coordinates. The inequality stops at the first differing pixel,
                                ' so a change near the top-left corner returns almost at once.
                                If bmp1.GetPixel(x, y) <> bmp2.GetPixel(x, y) Then Return True
                            Next
                        Next

                    ElseIf lClsConfiguracionGeneral.prLogoEmpresa Is Nothing And Not picLogoEmpresa.Image Is Nothing Then
                        ' A picture is shown where none was stored, so a logo was added.
                        Return True

                    ElseIf Not lClsConfiguracionGeneral.prLogoEmpresa Is Nothing And picLogoEmpresa.Image Is Nothing Then
                        ' A logo was stored but the picture box is empty, so the logo was removed.
                        ' When both are Nothing, no branch matches and the logo counts as
                        ' unchanged.
                        Return True
                    End If
                End If

            End If

            ' Layouts, e-invoicing, benefit programmes and sales pace are checked only when
            ' everything above matched. The first of these that reports a change ends the check.
            If CambiosLayOuts() Then
                Return True
            End If

            ' This runs only when the layouts check found nothing, so it is skipped whenever an
            ' earlier section already reported a change.
            If cambiosFacturaElectronica() Then
                Return True
            End If

            ' The benefit-programme check is reached only after fields, logo, layouts and
            ' e-invoicing all matched.
            If cambiosProgramasBeneficios() Then
                Return True
            End If

            ' This is the last section check. If it also reports nothing, control falls through to
            ' Return False.
            If cambiosRitmoDeVentas() Then
                Return True
            End If

            ' Every section matched its loaded state.
            Return False
        Catch ex As Exception
            ' Any failure reaches the caller as an exception, with the original as InnerException,
            ' rather than as a False result.
            Throw New Exception("Error al tratar de verificar si hubo cambios", ex)
        End Try
    End Function


End Class
