' Detects unsaved edits on the general configuration form by comparing each control's current
' Text, Checked or Value against the baseline kept in that control's Tag. Each of the four private
' functions covers one section: layouts and FTP transfer routes, electronic invoicing, benefit
' programs, and monthly sales rhythm. Each one returns True at the first difference it finds. In
' the electronic invoicing check, which fields are compared depends on the options currently
' checked, and the barcode image is compared with the one held by lClsConfiguracionGeneral. Any
' error inside a check is rethrown as a new Exception with a section message and the original as
' InnerException.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports ModuloCatalogos.clases
Imports ModuloCatalogos.clases.clsCatalogo
Imports Torvavan.TI.CalleRo.clases
Imports ModuloCompras.clases
Imports ProyectoBase.BaseDatos
Imports ModuloInventarios.clases
Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase

    ''' <summary>
    ''' Returns True when any layout, FTP route, user, password or node field differs from its Tag.
    ''' The whole test is one OrElse chain, so evaluation stops at the first differing pair and
    ''' later controls are not read.
    ''' </summary>
    Private Function CambiosLayOuts() As Boolean
        Try
            If txtZona.Text <> txtZona.Tag OrElse txtCodAlterno.Text <> txtCodAlterno.Tag OrElse _
            txtCodPrincipal.Text <> txtCodPrincipal.Tag OrElse txtGrupo.Text <> txtGrupo.Tag OrElse _
            txtRutaFTPCambioPrecios.Text <> txtRutaFTPCambioPrecios.Tag OrElse txtRutaCambiosPrecio.Text <> txtRutaCambiosPrecio.Tag OrElse _
            txtUsuarioFTPCambioPrecios.Text <> txtUsuarioFTPCambioPrecios.Tag OrElse txtContraseñaFTPCambioPrecios.Text <> txtContraseñaFTPCambioPrecios.Tag OrElse _
            txtRutaPreciosPedido.Text <> txtRutaPreciosPedido.Tag OrElse txtRutaFTPPreciosPedido.Text <> txtRutaFTPPreciosPedido.Tag OrElse _
            txtUsuarioFTPPreciosPedido.Text <> txtUsuarioFTPPreciosPedido.Tag OrElse txtContraseñaFTPPreciosPedido.Text <> txtContraseñaFTPPreciosPedido.Tag OrElse _
            txtRutaOfertasPedido.Text <> txtRutaOfertasPedido.Tag OrElse txtRutaFTPOfertasPedido.Text <> txtRutaFTPOfertasPedido.Tag OrElse _
            txtCotraseñaFTPOfertasPedido.Text <> txtCotraseñaFTPOfertasPedido.Tag OrElse txtUsuarioFTPOfertasPedido.Text <> txtUsuarioFTPOfertasPedido.Tag OrElse _
            txtRutaFacturasElectronicas.Text <> txtRutaFacturasElectronicas.Tag OrElse txtRutaFTPFacturasElectronicas.Text <> txtRutaFTPFacturasElectronicas.Tag OrElse _
            txtUsuarioFTPFacturasElectronicas.Text <> txtUsuarioFTPFacturasElectronicas.Tag OrElse txtContraseñaFTPFacturasElectronicas.Text <> txtContraseñaFTPFacturasElectronicas.Tag OrElse _
            txtRutaFTPCatalogo.Text <> txtRutaFTPCatalogo.Tag OrElse txtUsuarioFTPCatalogo.Text <> txtUsuarioFTPCatalogo.Tag OrElse _
            txtContraseñaFTPCatalogo.Text <> txtContraseñaFTPCatalogo.Tag OrElse txtRutaCatalogo.Text <> txtRutaCatalogo.Tag OrElse _
            txtRutaFTPBonificacionNC.Text <> txtRutaFTPBonificacionNC.Tag OrElse txtUsuarioFTPBonificacionNC.Text <> txtUsuarioFTPBonificacionNC.Tag OrElse _
            txtContraseñaFTPBonificacionNC.Text <> txtContraseñaFTPBonificacionNC.Tag OrElse txtRutaBonificacionNC.Text <> txtRutaBonificacionNC.Tag OrElse _
            txtRutaFTPPedidoElectronico.Text <> txtRutaFTPPedidoElectronico.Tag OrElse txtUsuarioFTPPedidoElectronico.Text <> txtUsuarioFTPPedidoElectronico.Tag OrElse _
            txtContraseñaFTPPedidoElectronico.Text <> txtContraseñaFTPPedidoElectronico.Tag OrElse txtRutaPedidoElectronico.Text <> txtRutaPedidoElectronico.Tag OrElse _
            txtNODO.Text <> txtNODO.Tag Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any failure during the comparisons reaches the caller as this wrapper, with the
            ' original exception kept as InnerException.
            Throw New Exception("Error al tratar de verificar si hubo cambios en el grid", ex)
        End Try
    End Function

    ''' <summary>
    ''' Checks the electronic invoicing section in tiers: first the fields that always apply, then
    ''' the fields that matter only for the options currently checked. If no test returns True,
    ''' control falls off the end of the function, which in VB returns the default Boolean, False.
    ''' </summary>
    Private Function cambiosFacturaElectronica() As Boolean
        Try
            ' These fields are compared unconditionally. Radio buttons and check boxes compare
            ' their Checked state with a Tag holding the baseline state.
            If txtContraseñaCertificado.Text <> txtContraseñaCertificado.Tag Then Return True
            If txtRutaLlave.Text <> txtRutaLlave.Tag Then Return True
            If txtFolioInicial.Text <> txtFolioInicial.Tag Then Return True
            If txtFolioFinal.Text <> txtFolioFinal.Tag Then Return True
            If txtSerie.Text <> txtSerie.Tag Then Return True
            If txtConsecutivo.Text <> txtConsecutivo.Tag Then Return True
            If rdbCarta.Checked <> rdbCarta.Tag Then Return True
            If rdbTicket.Checked <> rdbTicket.Tag Then Return True
            If txtRutaCertificado.Text <> txtRutaCertificado.Tag Then Return True
            If txtUbicacionArchivos.Text <> txtUbicacionArchivos.Tag Then Return True
            If chkFacturaMediosPropios.Tag <> chkFacturaMediosPropios.Checked Then Return True
            If chkFacturacionProveedor.Tag <> chkFacturacionProveedor.Checked Then Return True
            If chkFacturaCodigoBarrasBidimensional.Tag <> chkFacturaCodigoBarrasBidimensional.Checked Then Return True
            If rdbFacturaGlobalDiaria.Checked <> rdbFacturaGlobalDiaria.Tag Then Return True
            If rdbFacturaGlobalMensual.Checked <> rdbFacturaGlobalMensual.Tag Then Return True

            ' Approval number and year count only while own-means invoicing is checked. Edits to
            ' them with the box unchecked are not reported as changes.
            If chkFacturaMediosPropios.Checked Then
                If txtNumeroAprobacion.Text <> txtNumeroAprobacion.Tag Then Return True
                If txtAñoAprobacion.Text <> txtAñoAprobacion.Tag Then Return True
                If rdbFacturaGlobalDiaria.Tag <> rdbFacturaGlobalDiaria.Checked Then Return True
                If rdbFacturaGlobalMensual.Tag <> rdbFacturaGlobalMensual.Checked Then Return True
            End If

            ' Fields for both Diverza and PAX are compared whenever provider invoicing is checked,
            ' whichever of rbDiverza or rbPAX is selected.
            If chkFacturacionProveedor.Checked Then
                If txtWebServiceDiverza.Tag <> txtWebServiceDiverza.Text Then Return True
                If txtCertificadoDiverza.Tag <> txtCertificadoDiverza.Text Then Return True
                If txtWebServiceCancelacionDiverza.Tag <> txtWebServiceCancelacionDiverza.Text Then Return True
                If rbDiverza.Checked <> rbDiverza.Tag Then Return True
                If rbPAX.Checked <> rbPAX.Tag Then Return True
                If txtPAXRutaTimbre.Tag <> txtPAXRutaTimbre.Text Then Return True
                If txtPAXUsuarioTimbrado.Tag <> txtPAXUsuarioTimbrado.Text Then Return True
                If txtPAXContrasenaTimbrado.Tag <> txtPAXContrasenaTimbrado.Text Then Return True
                If txtPAXURLCancelacion.Tag <> txtPAXURLCancelacion.Text Then Return True
                If txtPAXUsuarioCancelacion.Tag <> txtPAXUsuarioCancelacion.Text Then Return True
                If txtPAXContrasenaCancelacion.Tag <> txtPAXContrasenaCancelacion.Text Then Return True
            End If

            ' Two-dimensional barcode settings include the approval date, compared by the
            ' DateTimePicker Value, and the barcode image itself.
            If chkFacturaCodigoBarrasBidimensional.Checked Then
                If rdbFisica.Tag <> rdbFisica.Checked Then Return True
                If rdbMoral.Tag <> rdbMoral.Checked Then Return True
                If txtNumeroAprobacionCFCBB.Tag <> txtNumeroAprobacionCFCBB.Text Then Return True
                If dtpFechaAprobacionCFCBB.Tag <> dtpFechaAprobacionCFCBB.Value Then Return True
                If rdbFacturaGlobalDiaria.Tag <> rdbFacturaGlobalDiaria.Checked Then Return True
                If rdbFacturaGlobalMensual.Tag <> rdbFacturaGlobalMensual.Checked Then Return True

                ' `Not X Is Nothing` reads as Not (X Is Nothing), and And evaluates both sides.
                ' With no stored data in lClsConfiguracionGeneral, any image in the picture box
                ' counts as a change.
                If Not lClsConfiguracionGeneral.HayDatos() And Not picCodigoBarrasBidimensional.Image Is Nothing Then Return True
                If lClsConfiguracionGeneral.HayDatos() Then
                    ' When both images exist they are compared by size and then pixel by pixel.
                    ' Otherwise the Else branch handles the case where only one side has an image.
                    If Not lClsConfiguracionGeneral.prFEimagenCBB Is Nothing And Not picCodigoBarrasBidimensional.Image Is Nothing Then

                        ' CType throws if either image is not a Bitmap. The Catch below wraps that
                        ' error like any other.
                        Dim rtaBD As System.Drawing.Bitmap = CType(lClsConfiguracionGeneral.prFEimagenCBB, System.Drawing.Bitmap)
                        Dim rtaPicrureBox As System.Drawing.Bitmap = CType(picCodigoBarrasBidimensional.Image, System.Drawing.Bitmap)

                        ' The size checks run first so GetPixel never reads past the picture box
                        ' bitmap's bounds. For example, 200x200 against 200x180 returns True here
                        ' without reading any pixels.
                        If rtaBD.Height <> rtaPicrureBox.Height Then
                            Return True
                        End If

                        If rtaBD.Width <> rtaPicrureBox.Width Then
                            Return True
                        End If

                        ' Rows are the outer loop and columns the inner one. GetPixel takes (x,
                        ' y), hence (My_j, My_i). A 100x100 pair with identical pixels costs
                        ' 10,000 GetPixel pairs before falling through to the implicit False.
                        For My_i As Integer = 0 To rtaBD.Height - 1
                            For My_j As Integer = 0 To rtaBD.Width - 1
                                If rtaBD.GetPixel(My_j, My_i) <> rtaPicrureBox.GetPixel(My_j, My_i) Then
                                    Return True
                                End If
                            Next
                        Next

                    Else
                        ' Exactly one side holding an image counts as a change. When both are
                        ' Nothing, neither line fires and no change is reported.
                        If lClsConfiguracionGeneral.prFEimagenCBB Is Nothing And Not picCodigoBarrasBidimensional.Image Is Nothing Then Return True
                        If Not lClsConfiguracionGeneral.prFEimagenCBB Is Nothing And picCodigoBarrasBidimensional.Image Is Nothing Then Return True
                    End If
                End If
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si hubo cambios en la configuración de la factura electronica.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Compares the benefit program user, password, chain and branch codes, web service address and
    ''' status flag. When all match, it returns False by falling off the end.
    ''' </summary>
    Private Function cambiosProgramasBeneficios() As Boolean
        Try
            If txtUsuarioProgramaBeneficos.Text <> txtUsuarioProgramaBeneficos.Tag Then Return True
            If txtContraseñaProgramaBeneficos.Text <> txtContraseñaProgramaBeneficos.Tag Then Return True
            If txtCodigoCadenaProgramaBeneficos.Text <> txtCodigoCadenaProgramaBeneficos.Tag Then Return True
            If txtCodigoSucursalProgramaBeneficos.Text <> txtCodigoSucursalProgramaBeneficos.Tag Then Return True
            If txtWebServiceProgramaBeneficos.Text <> txtWebServiceProgramaBeneficos.Tag Then Return True
            If chkEstatusProgramaBeneficios.Checked <> chkEstatusProgramaBeneficios.Tag Then Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si hubo cambios en los programas de beneficios", ex)
        End Try
    End Function

    ''' <summary>
    ''' Each month from January to December has one text box compared with its Tag. The first
    ''' differing month returns True; otherwise the function returns the implicit False.
    ''' </summary>
    Private Function cambiosRitmoDeVentas() As Boolean
        Try
            If txtRVEnero.Text <> txtRVEnero.Tag Then Return True
            If txtRVFebrero.Text <> txtRVFebrero.Tag Then Return True
            If txtRVMarzo.Text <> txtRVMarzo.Tag Then Return True
            If txtRVAbril.Text <> txtRVAbril.Tag Then Return True
            If txtRVMayo.Text <> txtRVMayo.Tag Then Return True
            If txtRVJunio.Text <> txtRVJunio.Tag Then Return True
            If txtRVJulio.Text <> txtRVJulio.Tag Then Return True
            If txtRVAgosto.Text <> txtRVAgosto.Tag Then Return True
            If txtRVSeptiembre.Text <> txtRVSeptiembre.Tag Then Return True
            If txtRVOctubre.Text <> txtRVOctubre.Tag Then Return True
            If txtRVNoviembre.Text <> txtRVNoviembre.Tag Then Return True
            If txtRVDiciembre.Text <> txtRVDiciembre.Tag Then Return True
        Catch ex As Exception
            ' As in the other sections, the original exception is kept as InnerException.
            Throw New Exception("Error al tratar de verificar si hubo cambios en los programas de beneficios", ex)
        End Try
    End Function

End Class
