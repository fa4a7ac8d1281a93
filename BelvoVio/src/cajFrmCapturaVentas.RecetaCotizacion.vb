Imports ProyectoBase
Imports ModuloVentas
Imports ModuloCatalogos
Imports System.IO
Imports Torvavan
Imports System.Drawing.Printing
Imports System.Management


Partial Public Class cajFrmCapturaVentas
    Inherits cnfFrmBase

    Private Sub btnF9OKSeguimiento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF9OKSeguimiento.Click
        Try
            Dim consecutivo As Integer
            Dim consecutivoReceta As Integer
            Me.ldtConsecutivoSeguimiento.Clear()
            If ValidaReceta() = True Then
                Me.lclsVentas.ConsultaConsecutivo(Me.ldtConsecutivoSeguimiento, Me.txtReceta.Text, 1)
                For Each RegistroFila As VentasDS.ventasSeguimientoDTRow In Me.ldtVentasSeguimiento
                    RegistroFila.cedula = Me.txtCedula.Value
                    RegistroFila.nombreMedico = Me.txtNombreDoctor.Value
                    RegistroFila.domicilioDoctor = Me.txtDomicilioDoctor.Value
                    RegistroFila.receta = Me.txtReceta.Text
                    consecutivo = Me.ldtConsecutivoSeguimiento.Rows(0).Item("consecutivo") + 1
                    RegistroFila.consecutivo = consecutivo
                    RegistroFila.retenerReceta = Me.chkRetenerReceta.Checked
                    If Me.chkRetenerReceta.Checked = True Then
                        consecutivoReceta = Me.ldtConsecutivoSeguimiento.Rows(0).Item("consecutivoReceta") + 1
                        RegistroFila.consecutivoReceta = consecutivoReceta
                    End If
                Next

                Me.pnlCapturaDatosSeguimiento.Visible = False
                Me.txtCedula.Value = ""
                Me.txtNombreDoctor.Value = ""
                Me.txtDomicilioDoctor.Value = ""
                Me.txtReceta.Text = ""
                Me.chkRetenerReceta.Checked = False

                Me.IniciaTotalizarVenta()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCancelarSeguimiento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelarSeguimiento.Click
        Try
            If Me.lesCotizacion Then
                Dim resultado As System.Windows.Forms.DialogResult = mostrarMensaje(197)
                If resultado = DialogResult.OK Then
                    Me.pnlCapturaDatosSeguimiento.Visible = False
                    Me.txtCedula.Value = ""
                    Me.txtNombreDoctor.Value = ""
                    Me.txtDomicilioDoctor.Value = ""
                    Me.txtReceta.Value = ""
                    Me.Limpiar()
                    Me.MostrarVenta()
                    txtEntradaDatos.Value = ""
                    txtEntradaDatos.Focus()
                End If
            Else
                Me.pnlCapturaDatosSeguimiento.Visible = False
                Me.txtCedula.Value = ""
                Me.txtNombreDoctor.Value = ""
                Me.txtDomicilioDoctor.Value = ""
                Me.txtReceta.Text = ""
                Me.chkRetenerReceta.Checked = False
                Me.MostrarVenta()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtCedula_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtCedula.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtNombreDoctor.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtNombreDoctor_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtNombreDoctor.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtDomicilioDoctor.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtReceta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReceta.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                btnF9OKSeguimiento.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtReceta_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtReceta.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                btnF9OKSeguimiento.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtDomicilioDoctor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDomicilioDoctor.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtReceta.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtDomicilioDoctor_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles txtDomicilioDoctor.PreviewKeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                txtReceta.Focus()
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtCedula_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtCedula.Validating
        Try
            If txtCedula.Text.ToString.Trim.Length > 0 Then
                Dim dt As New DataTable
                lclsVentas.FillDataVentasSeguimiento("", 0, 0, "", txtCedula.Text, "", "", "", 1, dt)
                If dt.Rows.Count > 0 Then
                    txtNombreDoctor.Text = dt.Rows(0).Item(2)
                    txtDomicilioDoctor.Text = dt.Rows(0).Item(3)
                End If
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCotizacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCotizacion.Click
        Try
            If pnlObservaciones.Visible = True Then
                Exit Sub
            End If
            Me.txtObservaciones.Focus()

            If Me.pnlCapturaDatosSeguimiento.Visible = True Then
                txtCedula.Focus()
                txtCedula.SelectAll()
                Exit Sub
            End If

            If Me.VentasDS1.VentasDetDT.Rows.Count = 0 Then
                lCreaInstancia.Instanciar(lformaGeneral, "catFrmCotizaciones", {lcnConexion, lClsConfiguracionGeneral}, Me.MdiParent)
                Exit Sub
            End If

            If lAplicaBeneficios Then
                mostrarMensaje("No se puede generar una cotización cuando ya se cargarón promociones de un programa de beneficios", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Exit Sub
            End If

            GuardarCotizacion()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#Region "Variables generales GuardarVenta"

#End Region

#Region "Cotizaciones"

#End Region

#Region "receta electronica"

    Private Sub btnRecetaElectronica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecetaElectronica.Click
        Try
            If pnlObservaciones.Visible = True Then
                Exit Sub
            End If
            mostrarPanelRecetaElectronica(True)
            Me.txtFolioReceta.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub
    Private Sub btnF9BuscarReceta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnF9BuscarReceta.Click
        Try
            Dim formaPublicidad As cnfFrmPublicidad
            Dim urlReceta As String = ""
            If Me.txtFolioReceta.Text = "" Then
                mostrarMensaje(234)
                Exit Sub
            End If
            If Me.rdbMedired.Checked = True Then
                Dim objetoWEBMEDIRED As RecetasMediredWS.Pharmacy = New RecetasMediredWS.Pharmacy()
                Dim dsResp As New DataSet
                Try
                    dsResp = objetoWEBMEDIRED.pharmacy(Me.txtFolioReceta.Text)
                Catch exWeb As System.Net.WebException
                    mostrarMensaje(exWeb.Message & vbCrLf & "Verifique la conexión a Internet", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Exit Sub
                Catch exg As Exception
                    mostrarMensaje(235)
                    Me.txtFolioReceta.Focus()
                    Exit Sub
                End Try

                If dsResp.Tables.Count > 0 Then
                    If dsResp.Tables(0).Rows.Count > 0 Then
                        urlReceta = dsResp.Tables(0).Rows(0).Item(0)
                    End If
                End If
            ElseIf Me.rdbSalutis.Checked = True Then
                If Me.lClsConfiguracionGeneral.prUsuarioRecetaSALUTIS.Trim = "" Or Me.lClsConfiguracionGeneral.prContraseñaRecetaSALUTIS.Trim = "" Then
                    mostrarMensaje("Verifique los datos de usuario y contraseña de la consulta de recetas de SALUTIS en la Configuración", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    Exit Sub
                End If

                urlReceta = My.MySettings.Default.BelvoVio_RecetasSALUTIS & "?usuario=" & Me.lClsConfiguracionGeneral.prUsuarioRecetaSALUTIS & "&password=" & Me.lClsConfiguracionGeneral.prContraseñaRecetaSALUTIS & "&recetaId="
                urlReceta &= Me.txtFolioReceta.Text

            Else
                mostrarMensaje("Seleccione un emisor para la receta", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                Me.rdbSalutis.Focus()
                Exit Sub
            End If


            formaPublicidad = Nothing
            lCreaInstancia.Instanciar(formaPublicidad, "cnfFrmPublicidad", {lcnConexion}, Me)
            formaPublicidad.wbExplorador.Visible = True
            formaPublicidad.wbExplorador.Dock = DockStyle.None
            formaPublicidad.picPublicidad.Visible = False
            formaPublicidad.wbExplorador.Width = formaPublicidad.Width - 5
            formaPublicidad.wbExplorador.Height = formaPublicidad.Height - formaPublicidad.lblEncabezadoForma.Height
            formaPublicidad.wbExplorador.Navigate(urlReceta)
            formaPublicidad.wbExplorador.Top = formaPublicidad.lblEncabezadoForma.Height
            formaPublicidad.wbExplorador.BringToFront()
            Me.txtFolioReceta.Value = ""
            Me.rdbMedired.Checked = False
            Me.rdbSalutis.Checked = False
            Me.mostrarPanelRecetaElectronica(False)
            Me.txtEntradaDatos.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub btnCancelarReceta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelarReceta.Click
        Try
            Me.txtFolioReceta.Value = ""
            Me.mostrarPanelRecetaElectronica(False)
            Me.txtEntradaDatos.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFolioReceta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFolioReceta.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    Me.rdbSalutis.Focus()
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


    Private Sub rdbMedired_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbMedired.CheckedChanged
        Try
            RadioButtonJanusChecked(sender)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub rdbSalutis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbSalutis.CheckedChanged
        Try
            RadioButtonJanusChecked(sender)
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub txtFolioReceta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFolioReceta.KeyPress
        Try
            If Asc(e.KeyChar) = 32 Then
                e.Handled = True
            Else
                lclsVentas.CampoAlfanumerico(e.KeyChar)
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

#Region "Cotizaciones"

    Private Sub GuardarCotizacion()
        Dim lIDCotizacion As String = ""
        Dim lIDVenta As Integer = 0
        Dim lFecha As Date = Today.Date
        Dim lFechaVigencia As Date = Today.Date
        Dim lIDFactura As String = ""
        Dim lIDNotaCredito As Integer = 0
        Dim lHorasVigenciaCotizacion As Integer = 0
        Dim lGeneraVenta As Boolean = False
        Dim lsw As StreamWriter = Nothing
        Dim nombreRuta As String = ""

        Try
            If lAbortaGuardarVta = True Then
                Exit Sub
            Else
                Dim res As DialogResult = mostrarMensaje(207)
                If res = Windows.Forms.DialogResult.No Then 'limpiar
                    Me.Limpiar()
                    Me.MostrarVenta()
                    Exit Sub
                ElseIf res = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            End If

            lAbortaGuardarVta = True

            If esCredito Then
                lTipoVenta = "R"
            Else
                lTipoVenta = "C"
            End If

            'Obtener las horas de vigencia de la cotizacion
            lHorasVigenciaCotizacion = lClsConfiguracionGeneral.prHrsVigenciaCotizaciones

            lFechaApertura = lclsVentas.FechaActual()
            lFechaVigencia = New DateTime(CDate(lFechaApertura).Year, CDate(lFechaApertura).Month, CDate(lFechaApertura).Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second).AddHours(lHorasVigenciaCotizacion)

            lcnConexion.BeginTran()
            Me.UseWaitCursor = True

            Dim IDVendedor As String

            If lVendedorAsignado = True Then
                If lIDVendedorAsignado = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado Then
                    IDVendedor = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
                Else
                    IDVendedor = lIDVendedorAsignado
                End If
            Else
                IDVendedor = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
            End If

            Me.ldtCotizacionesCab.Clear()
            Me.ldtCotizacionesDet.Clear()

            'Obtener el consecutivo de foliacion
            lIDCotizacion = lclsFolios.GeneraFolio(ConfiguracionesEspeciales.Foliadores.Cotizaciones)

            Dim TotalCompra As Double = 0
            For Each FilaDetalle As VentasDS.VentasDetDTRow In Me.VentasDS1.VentasDetDT
                TotalCompra += (FilaDetalle.cantidad * FilaDetalle.precioMaximoPublico)
            Next

            lTipoPrecio = lclsClientes.prUnRegistro(Clientes.campo.tipoPrecio)

            Me.ldtCotizacionesCab.AddvenCotizaconesCabRow(lIDCotizacion, lClsConfiguracionGeneral.prCodigoSucursal, New DateTime(lFechaApertura.Year, lFechaApertura.Month, lFechaApertura.Day, TimeOfDay.Hour, TimeOfDay.Minute, TimeOfDay.Second), lFechaVigencia, lTipoVenta, lCodigoCliente, lCodigoEmpleado, lCodigoBeneficiario, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, IDVendedor, lClsConfiguracionGeneral.prCodigoCaja, TotalCompra, lDescuento, lIva, lCopago, lRedondeo, lTipoPrecio, "V", "", "", CDate("1999-01-01"))
            Me.ldtCotizacionesCab.AcceptChanges()

            Dim lConsecutivo As Integer = 1
            For Each lRegistro As VentasDS.VentasDetDTRow In Me.VentasDS1.VentasDetDT
                With lRegistro
                    Me.ldtCotizacionesDet.AddvenCotizacionesDetRow(lIDCotizacion, lClsConfiguracionGeneral.prCodigoSucursal, .codigoProducto, lConsecutivo, .descripcion, .codigoRelacionado, .cantidad * .unidad, (.precioMaximoPublico / .unidad), .porcDescuento, .importeTotalDescuento / .unidad, .importeCopago, .codigoTasaIVA, .porcentajeTasaIVA, (.importeTasaIVA / .unidad), .costoUnitario)
                End With
                lConsecutivo += 1
            Next
            Me.ldtCotizacionesDet.AcceptChanges()

            Dim lCotizacionGuardada As Boolean = lclsCotizaciones.Guardar(False, ldtCotizacionesCab, ldtCotizacionesDet)

            Me.UseWaitCursor = False
            lcnConexion.CommitTran()
            lGeneraVenta = False

            If lClsConfiguracionGeneral.prImprimirTicketVenta = True AndAlso lClsConfiguracionGeneral.prRutaImpresora.Trim <> "" Then
                If Not lClsConfiguracionGeneral.existeImpresora Then
                    mostrarMensaje(Mensaje.impresoraNoDisponible)
                Else
                    Try
                        lclsCotizaciones.TicketCotizacion(lIDCotizacion, lClsConfiguracionGeneral.prCodigoCaja, False, lClsConfiguracionGeneral, lGeneraVenta, False, "", "", "", 0)

                    Catch ex As Exception
                        If ex.GetBaseException.Message = "239" Then
                            mostrarMensaje(Mensaje.impresoraNoDisponible)
                        Else
                            mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End If

                    End Try
                End If
            End If

            Limpiar()
            mostrarMensaje(194)
            MostrarVenta()

            txtEntradaDatos.Value = ""
            txtEntradaDatos.Focus()


        Catch ex As Exception
            lAbortaGuardarVta = False
            pnlPagoConTarjeta.Visible = False
            Me.limpiarPnlPagoTarjeta()
            lcnConexion.RollbackTran()
            Me.UseWaitCursor = False
            Throw New Exception("Error al tratar de guardar la venta.", ex)
        End Try
    End Sub

#End Region

#Region "Por terminar solo si se solicita"

    Private Sub btnVerificadorPrecios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try


        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

#End Region

    Private Sub btnCambiarCajero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarCajero.Click
        Try
            Me.CambiarCajero()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
