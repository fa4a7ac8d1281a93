' Client catalogue form logic for checking required fields and the RFC, switching between the
' statement, payment-entry and payment-detail panels, printing a report for whichever panel is
' showing, loading a client, and saving the edited client. Saving and loading are linked:
' Buscar(codigoCliente) calls Guardar first so pending edits are saved or discarded before another
' client is loaded. claseCatalogos holds the current Clientes record shared by all of these
' methods. The panel methods read its credit information and payments table to decide which
' buttons are active, and the report methods bind its tables to the report viewer.
Imports ModuloCatalogos
Imports ProyectoBase
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Partial Public Class catFrmABCdeClientes
    Inherits cnfFrmBaseCatalogos

#Region "VALIDACIONES"
    ''' <summary>
    ''' Checks every required field rather than stopping at the first empty one, so the
    ''' ErrorProvider marks all failing controls at once. It returns True only when nothing was
    ''' flagged. An RFC owned by another client is the exception: it shows a message and returns
    ''' False straight away, skipping any errors collected so far.
    ''' </summary>
    Private Function validaDatosObligatorios() As Boolean
        Try
            Dim lblnError As Boolean
            ' Second Clientes instance, used only to look up the typed RFC without disturbing the
            ' record loaded in claseCatalogos.
            Dim lclsDatosRfc As New Clientes(lcnConexion)
            ' Clears error icons left by an earlier attempt, so each run reports only the current
            ' problems.
            ErrorProvider1.Clear()

            If txtNombreCliente.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtNombreCliente, "Escriba un nombre para el cliente")
                lblnError = True
            End If

            If txtDireccion.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtDireccion, "Proporcione una dirección")
                lblnError = True
            End If

            If txtColonia.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtColonia, "Proporcione una colonia")
                lblnError = True
            End If

            ' Unlike the other fields, the postal code length is taken without Trim, so spaces
            ' count toward the required 5 characters.
            If txtCodigoPostal.Text.Length = 0 Then
                ErrorProvider1.SetError(txtCodigoPostal, "Proporcione un código postal")
                lblnError = True
            ElseIf txtCodigoPostal.Text.Length <> 5 Then
                ErrorProvider1.SetError(txtCodigoPostal, "El código postal debe ser de 5 números")
                lblnError = True
            End If

            If txtCiudad.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtCiudad, "Proporcione una ciudad")
                lblnError = True
            End If

            If txtMunicipioDelegacion.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtMunicipioDelegacion, "Proporcione un municipio/delegación")
                lblnError = True
            End If

            If txtEstado.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtEstado, "Proporcione un estado")
                lblnError = True
            End If

            If txtLimiteCredito.Text.Trim.Length = 0 Then
                ErrorProvider1.SetError(txtLimiteCredito, "Proporcione el limite de crédito")
                lblnError = True
            ElseIf txtLimiteCredito.Text = "        .  " Then
                txtLimiteCredito.Text = "0.00"
            End If

            ' The RFC is optional. Its format and ownership are checked only when something was
            ' typed.
            If (txtRFC.Text.Length <> 0) Then
                If validaRFC(txtRFC.Text) = False Then
                    ErrorProvider1.SetError(txtRFC, "Proporcione un RFC válido")
                    lblnError = True
                Else
                    ' FillData is taken to succeed when the RFC already exists on some client
                    ' record.
                    If lclsDatosRfc.FillData(txtRFC.Text) Then
                        ' If the form has no record loaded (a new client), any existing holder of
                        ' the RFC must be someone else, so the save is refused.
                        If CType(claseCatalogos, Clientes).hayDatos = False Then
                            mostrarMensaje("El RFC pertenece a otro cliente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            txtRFC.Focus()
                            Return False
                        Else
                            If CType(claseCatalogos, Clientes).hayDatos Then
                                ' For an existing client, the RFC is rejected only when the
                                ' holder's idCliente differs from the loaded client's. A client
                                ' keeping its own RFC passes.
                                If CType(claseCatalogos, Clientes).prUnRegistro(Clientes.campo.idCliente) <> lclsDatosRfc.prUnRegistro(Clientes.campo.idCliente) Then
                                    mostrarMensaje("El RFC pertenece a otro cliente", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    txtRFC.Focus()
                                    Return False
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            Return Not lblnError
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los datos obligatorios", ex)
        End Try
    End Function
#End Region

#Region "LIMPIAR"
    ''' <summary>
    ''' Resets the form for a new entry by clearing it and putting the cursor in the name field.
    ''' Guardar calls it after a successful save and after the user declines to save.
    ''' </summary>
    Private Sub Nuevo(ByVal guardaPrincipal As Boolean)
        Try
            limpiar()
            txtNombreCliente.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try
    End Sub
#End Region

#Region "VALIDACION DE RFC"
    ''' <summary>
    ''' Structural check only, after trimming. A 12-character RFC needs 3 letters, 6 digits and 3
    ''' letters-or-digits. A 13-character RFC needs 4 letters, 6 digits and 3 letters-or-digits. For
    ''' example, "ABC123456XY9" (12) passes, and "ABC12345XXY9" fails at position 8. Char.IsLetter
    ''' and Char.IsNumber accept any Unicode letter or numeric character, not just ASCII.
    ''' </summary>
    Private Function validaRFC(ByVal RFC As String) As Boolean
        Try
            ' True means the RFC passed. Any position that fails sets it False, and the loops
            ' carry on to the end.
            Dim lblnValido As Boolean = True
            Dim i As Integer
            RFC = RFC.Trim
            ' Any other length is rejected before indexing, which keeps the Chars(i) calls below
            ' within range.
            If RFC.Trim.Length = 13 Or RFC.Trim.Length = 12 Then
                If RFC.Trim.Length = 12 Then
                    For i = 0 To 2
                        If Not Char.IsLetter(RFC.Chars(i)) Then
                            lblnValido = False
                        End If
                    Next
                    For i = 3 To 8
                        If Not Char.IsNumber(RFC.Chars(i)) Then
                            lblnValido = False
                        End If
                    Next
                    For i = 9 To 11
                        If Not Char.IsLetterOrDigit(RFC.Chars(i)) Then
                            lblnValido = False
                        End If
                    Next
                Else
                    For i = 0 To 3
                        If Not Char.IsLetter(RFC.Chars(i)) Then
                            lblnValido = False
                        End If
                    Next
                    For i = 4 To 9
                        If Not Char.IsNumber(RFC.Chars(i)) Then
                            lblnValido = False
                        End If
                    Next
                    For i = 10 To 12
                        If Not Char.IsLetterOrDigit(RFC.Chars(i)) Then
                            lblnValido = False
                        End If
                    Next
                End If
            Else
                lblnValido = False
            End If

            Return lblnValido
        Catch ex As Exception
            Throw New Exception("Error al validar el RFC", ex)
        End Try
    End Function
#End Region

#Region "MOSTRAR PANELES"

    ''' <summary>
    ''' With mostrar True, the payment-entry panel is shown on top of the statement panel. The
    ''' statement stays visible but disabled, so it cannot be used while a payment is being typed,
    ''' and Esc no longer closes the form. With mostrar False, the entered amount and its Tag are
    ''' reset to 0 and the statement becomes usable again. The payment-detail button ends up enabled
    ''' in both cases.
    ''' </summary>
    Private Sub mostrarPanelAbonos(ByVal mostrar As Boolean)
        Try
            If mostrar Then
                Me.pnlCabeceroCliente.Visible = True
                Me.pnlEstadoCuenta.Visible = True
                Me.pnlEstadoCuenta.Enabled = False
                Me.pnlCapturaAbonos.Visible = True
                Me.CerrarPantallaEsc = False
                Me.pnlDetalleCatalogo.Visible = False
                Me.pnlDetalleAbonos.Visible = False
                Me.pnlListadoCatalogo.Visible = False
                Me.pnlCapturaAbonos.BringToFront()
                Me.lblEncabezadoForma.Text = Me.Text & " - Abonar"
                Me.btnEstadoCuenta.Enabled = True
                Me.btnDetalleAbonos.Enabled = True
                Me.btnAbonar.Enabled = False
                Me.btnCancelarPago.Visible = False
                Me.txtImporteAbonar.Focus()
            Else
                Me.txtImporteAbonar.Value = 0
                Me.txtImporteAbonar.Tag = 0
                Me.pnlCapturaAbonos.Visible = False
                Me.pnlEstadoCuenta.Enabled = True
                Me.btnEstadoCuenta.Enabled = False
                Me.btnAbonar.Enabled = True
                Me.lblEncabezadoForma.Text = Me.Text & " - Estado de Cuenta"
            End If
            Me.btnDetalleAbonos.Enabled = True

            Dim cli As Clientes = Me.claseCatalogos
            ' The apply-credit-balance button is enabled only when both DevolucionSaldo and
            ' MontoDevuelto are above zero. VB's And evaluates both reads even when the first is
            ' zero.
            If cli.prInformacionCredito(Clientes.credito.DevolucionSaldo) > 0 And cli.prInformacionCredito(Clientes.credito.MontoDevuelto) > 0 Then
                Me.btnAplicarSaldoAFavor.Enabled = True
            Else
                Me.btnAplicarSaldoAFavor.Enabled = False
            End If
            cli = Nothing

            ' Both role branches keep Guardar disabled and Buscar enabled. Only an administrator
            ' can use Modificar from this view.
            If Me.lEsRolAdministrador Then
                Me.btnModificar.Enabled = True
                Me.btnGuardar.Enabled = False
                Me.btnBuscar.Enabled = True
                Me.btnCancelarPago.Visible = False
            Else
                Me.btnModificar.Enabled = False
                Me.btnGuardar.Enabled = False
                Me.btnBuscar.Enabled = True
                Me.btnCancelarPago.Visible = False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar/ocultar el panel de Abonos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the payment history for the loaded client. The cancel-payment button appears only when
    ''' prPagosDT has at least one row, so there is always a payment to act on.
    ''' </summary>
    Private Sub mostrarPanelDetalleAbonos()
        Try
            Me.pnlCabeceroCliente.Visible = True
            Me.pnlDetalleAbonos.Visible = True
            Me.pnlDetalleAbonos.BringToFront()
            Me.pnlCapturaAbonos.Visible = False
            Me.pnlEstadoCuenta.Visible = False
            Me.pnlDetalleCatalogo.Visible = False
            Me.pnlListadoCatalogo.Visible = False
            Me.lblEncabezadoForma.Text = Me.Text & " - Detalle de Abonos"
            Me.grdDetalleAbonos.Focus()
            Me.btnEstadoCuenta.Enabled = True
            Me.btnDetalleAbonos.Enabled = False
            Me.btnAbonar.Enabled = True

            Dim cli As Clientes = Me.claseCatalogos
            If cli.prInformacionCredito(Clientes.credito.DevolucionSaldo) > 0 And cli.prInformacionCredito(Clientes.credito.MontoDevuelto) > 0 Then
                Me.btnAplicarSaldoAFavor.Enabled = True
            Else
                Me.btnAplicarSaldoAFavor.Enabled = False
            End If
            cli = Nothing

            If CType(Me.claseCatalogos, Clientes).prPagosDT.Rows.Count > 0 Then
                Me.btnCancelarPago.Visible = True
            Else
                Me.btnCancelarPago.Visible = False
            End If
            If Me.lEsRolAdministrador Then
                Me.btnModificar.Enabled = True
                Me.btnGuardar.Enabled = False
                Me.btnBuscar.Enabled = True
            Else
                Me.btnModificar.Enabled = False
                Me.btnGuardar.Enabled = False
                Me.btnBuscar.Enabled = True
            End If
            Me.btnImprimir.Enabled = True
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar/ocultar el panel de detalle de Abonos", ex)
        End Try
    End Sub

#End Region

#Region "IMPRESION"

    ''' <summary>
    ''' Chooses the report by the first visible panel, checked in this order: listing, statement,
    ''' payment detail. If none of these is visible, message 7 is shown. In practice message 7 after
    ''' a call can only come from an empty listing, because fnReporteEstadoCuenta always returns
    ''' True and fnReporteAbonos returns True even when there are no payments.
    ''' </summary>
    Private Sub Imprimir()
        Try
            If pnlListadoCatalogo.Visible Then
                ' The title is the branch name with a fixed application suffix. The current date
                ' is read from the server through lcnConexion and passed to the report function.
                If Not fnReporte(Me.ParentForm, lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9", CStr(lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora)), "", 6) Then
                    mostrarMensaje(7)
                    ' Focus goes back to the name field only when the detail panel is also
                    ' visible. Otherwise there is nothing to edit.
                    If pnlDetalleCatalogo.Visible Then
                        txtNombreCliente.Focus()
                    End If
                    Exit Sub
                End If
            ElseIf pnlEstadoCuenta.Visible Then
                If Not fnReporteEstadoCuenta(Me.ParentForm, lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9", CStr(lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora)), "", 6) Then
                    mostrarMensaje(7)
                    If pnlDetalleCatalogo.Visible Then
                        txtNombreCliente.Focus()
                    End If
                    Exit Sub
                End If
            ElseIf pnlDetalleAbonos.Visible Then
                If Not fnReporteAbonos(Me.ParentForm, lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9", CStr(lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaHora)), "", 6) Then
                    mostrarMensaje(7)
                    If pnlDetalleCatalogo.Visible Then
                        txtNombreCliente.Focus()
                    End If
                    Exit Sub
                End If
            Else
                mostrarMensaje(7)
                Exit Sub
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el reporte.", ex)
        End Try
    End Sub

    Private Sub imprimirAbono(ByVal folioPago As String)
        Try

        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir un abono", ex)
        End Try
    End Sub


    ''' <summary>
    ''' Shows the client listing report on screen from lclsClientesListado.prListadoDT, bound under
    ''' the data source name "ClientesListadoDT". It returns False without opening a viewer when the
    ''' listing has no rows, which makes Imprimir show message 7.
    ''' </summary>
    Public Function fnReporte(ByVal objFormMdi As System.Windows.Forms.Form, ByVal Texto As String, ByVal FechaActual As String, ByVal nombreCliente As String, ByVal opcion As Byte) As Boolean
        Try
            If (lclsClientesListado.prListadoDT.Rows.Count > 0) Then
                Dim objForm As New cnfFrmVisorReportes(lcnConexion, New catRptClientes(), objFormMdi, "Listado de Clientes")
                With objForm
                    objForm("ClientesListadoDT") = lclsClientesListado.prListadoDT
                    .prShowGroupTreeButton = False
                    .prDisplayGroupTree = False
                    .prShowExportButton = True
                    .prReportTextCaption("txtAplicacion") = Texto
                    .prReportTextCaption("txtEncabezado") = "Listado de Clientes"
                    .prReportTextCaption("txtFiltroReporte") = ""
                    .sbGeneReporte_A_Pantalla()
                End With
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Shows the statement report from the loaded client's credit-sales header table. The header
    ''' captions are copied from the labels on screen, so the report reflects what the form
    ''' currently displays rather than a fresh query.
    ''' </summary>
    Public Function fnReporteEstadoCuenta(ByVal objFormMdi As System.Windows.Forms.Form, ByVal Texto As String, ByVal FechaActual As String, ByVal nombreCliente As String, ByVal opcion As Byte) As Boolean
        Try
            Dim objForm As New cnfFrmVisorReportes(lcnConexion, New catRptClientesEdoCuenta(), objFormMdi, "Estado de Cuenta")

            With objForm
                objForm("VentasCreditoCabDT") = CType(Me.claseCatalogos, Clientes).prVentasCreditoCabDT
                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = True
                .prReportTextCaption("txtAplicacion") = Texto
                .prReportTextCaption("txtEncabezado") = "Estado de Cuenta"
                .prReportTextCaption("txtFiltroReporte") = ""
                .prReportTextCaption("txtCliente") = Me.txtNombreCliente.Text
                .prReportTextCaption("txtSaldo") = Me.lblSaldo.Text
                .prReportTextCaption("txtSaldoFavor") = Me.lblSaldoAFavor.Text
                ' Net balance is the balance minus the credit in the client's favour, for example
                ' 1500.00 - 200.00 = 1300. CDbl parses the label text using the current culture,
                ' and a label that is not numeric raises an exception, which is wrapped by the
                ' Catch below.
                .prReportTextCaption("txtSaldoNeto") = CDbl(Me.lblSaldo.Text) - CDbl(Me.lblSaldoAFavor.Text)
                .prReportTextCaption("txtLimite") = Me.lblLimiteCredito.Text
                .prReportTextCaption("txtdisponible") = Me.lblDisponible.Text
                .sbGeneReporte_A_Pantalla()
            End With
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte.", ex)
        End Try
    End Function


    ''' <summary>
    ''' Shows the payments summary from prPagosDT. When there are no payments it shows its own
    ''' information message and returns True, so Imprimir does not add message 7 on top of it.
    ''' </summary>
    Public Function fnReporteAbonos(ByVal objFormMdi As System.Windows.Forms.Form, ByVal Texto As String, ByVal FechaActual As String, ByVal nombreCliente As String, ByVal opcion As Byte) As Boolean
        Try
            If (CType(Me.claseCatalogos, Clientes).prPagosDT.Rows.Count <= 0) Then
                mostrarMensaje("No hay abonos registrados para el cliente", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoInfomacion)
                Return True
            End If

            Dim objForm As New cnfFrmVisorReportes(lcnConexion, New catRptClientesAbonos(), objFormMdi, "Resumen de Abonos")

            With objForm
                objForm("PagosDT") = CType(Me.claseCatalogos, Clientes).prPagosDT
                .prShowGroupTreeButton = False
                .prDisplayGroupTree = False
                .prShowExportButton = True
                .prReportTextCaption("txtAplicacion") = Texto
                .prReportTextCaption("txtEncabezado") = "Resumen de Abonos"
                .prReportTextCaption("txtFiltroReporte") = ""
                .prReportTextCaption("txtCliente") = Me.txtNombreCliente.Text
                .prReportTextCaption("txtSaldo") = Me.lblSaldo.Text
                .prReportTextCaption("txtSaldoFavor") = Me.lblSaldoAFavor.Text
                ' Same net-balance calculation as the statement report: balance label minus
                ' credit-in-favour label.
                .prReportTextCaption("txtSaldoNeto") = CDbl(Me.lblSaldo.Text) - CDbl(Me.lblSaldoAFavor.Text)
                .prReportTextCaption("txtLimite") = Me.lblLimiteCredito.Text
                .prReportTextCaption("txtdisponible") = Me.lblDisponible.Text
                .sbGeneReporte_A_Pantalla()
            End With
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratar de generar el reporte.", ex)
        End Try
    End Function

#End Region

#Region "BUSCAR"

    ''' <summary>
    ''' Makes the statement panel the only content panel shown and enabled, with the grid focused.
    ''' The statement button is disabled because it is already the current view, and the
    ''' cancel-payment button is always hidden here.
    ''' </summary>
    Public Sub mostrarPanelEstadoDeCuenta()
        Try
            Me.pnlCabeceroCliente.Visible = True
            Me.pnlEstadoCuenta.Visible = True
            Me.pnlEstadoCuenta.Enabled = True
            Me.pnlDetalleCatalogo.Visible = False
            Me.pnlListadoCatalogo.Visible = False
            Me.pnlCapturaAbonos.Visible = False
            Me.pnlDetalleAbonos.Visible = False
            Me.lblEncabezadoForma.Text = Me.Text & " - Estado de Cuenta"
            Me.btnEstadoCuenta.Enabled = False
            Me.btnDetalleAbonos.Enabled = True
            Me.btnAbonar.Enabled = True

            Dim cli As Clientes = Me.claseCatalogos
            If cli.prInformacionCredito(Clientes.credito.DevolucionSaldo) > 0 And cli.prInformacionCredito(Clientes.credito.MontoDevuelto) > 0 Then
                Me.btnAplicarSaldoAFavor.Enabled = True
            Else
                Me.btnAplicarSaldoAFavor.Enabled = False
            End If
            cli = Nothing

            Me.btnCancelarPago.Visible = False
            If Me.lEsRolAdministrador Then
                Me.btnModificar.Enabled = True
                Me.btnGuardar.Enabled = False
                Me.btnBuscar.Enabled = True
            Else
                Me.btnModificar.Enabled = False
                Me.btnGuardar.Enabled = False
                Me.btnBuscar.Enabled = True
            End If
            Me.grdEstadoCuenta.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el panel de estado de cuenta", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the client and then switches to the statement. If Buscar returns False (for example,
    ''' the user cancels the save prompt), the view is left unchanged.
    ''' </summary>
    Public Sub MostrarEstadoCuenta(ByVal codigoCliente As Integer)
        Try
            If Buscar(codigoCliente) Then
                mostrarPanelEstadoDeCuenta()
                ' An empty credit-sales table still shows the statement panel, followed by message
                ' mNoPuedoVerEC.
                If CType(Me.claseCatalogos, Clientes).prVentasCreditoCabDT.Rows.Count = 0 Then
                    mostrarMensaje(cnfFrmMensajes.mNoPuedoVerEC)
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el estado de cuenta", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the client whose code is in the selected listing-grid row. Val turns a non-numeric
    ''' cell into 0. When lComponentesInicializados is False, it returns True without loading
    ''' anything. It returns False only when the listing is empty.
    ''' </summary>
    Public Overloads Function Buscar() As Boolean
        Try
            If lclsClientesListado.prListadoDT.Rows.Count > 0 Then
                If lComponentesInicializados Then
                    Dim lng_Cod As Integer = Val(Me.grdListadoClientes(Me.grdListadoClientes.Row, col.codigoCliente).ToString)
                    Return Me.traeDatos(lng_Cod)
                End If
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de Buscar", ex)
        End Try
    End Function

    ''' <summary>
    ''' When lComponentesInicializados is False, Guardar is called first to settle pending edits.
    ''' The form is cleared and the new client loaded only when one of these holds: the save
    ''' succeeded after Yes; the user chose No, so edits were discarded; or there were no changes,
    ''' leaving the answer None. Yes with a failed save or validation, and Cancel, both return False
    ''' and keep the current edits.
    ''' </summary>
    Public Overloads Function Buscar(ByVal codigoCliente As Integer) As Boolean
        Try
            If lComponentesInicializados Then
                Return Me.traeDatos(codigoCliente)
            Else
                Dim lngRes As Windows.Forms.DialogResult
                Dim lblnEnBlanco As Boolean
                lblnEnBlanco = Me.Guardar(lngRes)

                If (lblnEnBlanco = True And lngRes = System.Windows.Forms.DialogResult.Yes) Or _
                   (lblnEnBlanco = False And lngRes = System.Windows.Forms.DialogResult.No) Or _
                   (lblnEnBlanco = False And lngRes = System.Windows.Forms.DialogResult.None) Then
                    ' Both clears run before traeDatos, so no value from the previous client
                    ' survives into the newly loaded one.
                    limpiarControles(Me.Controls)
                    limpiar()
                    Return traeDatos(codigoCliente)
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de Buscar", ex)
        End Try
    End Function
#End Region

#Region "GUARDAR"
    ''' <summary>
    ''' Guarda los datos
    ''' </summary>
    Public Overloads Function Guardar(Optional ByRef respuesta As System.Windows.Forms.DialogResult = System.Windows.Forms.DialogResult.None) As Boolean
        ' Returns True only when there were changes, the user answered Yes, validation passed and
        ' the record save reported success. The ByRef respuesta lets Buscar tell a declined save
        ' (No) apart from a cancelled one. It keeps its None default when cambios is False.
        Try
            Dim lblnRes As Boolean = False

            If Me.cambios Then
                Dim lintMensaje As Integer
                Dim lstrmensajeMostrar As System.Windows.Forms.DialogResult

                If Me.lComponentesInicializados Then
                    ' The confirmation message depends on lComponentesInicializados: message 36
                    ' when it is True, message 37 when it is False.
                    lintMensaje = 36
                Else
                    lintMensaje = 37
                End If

                lstrmensajeMostrar = Me.mostrarMensaje(lintMensaje)

                Select Case lstrmensajeMostrar
                    Case Windows.Forms.DialogResult.Yes
                        respuesta = System.Windows.Forms.DialogResult.Yes
                        If validaDatos() Then
                            ' The transaction is opened only after validaDatos passes, so a
                            ' rejected form never starts one.
                            lcnConexion.BeginTran()
                            Dim lcls As Clientes = claseCatalogos
                            ' With no loaded record, a blank row is added so the assignments below
                            ' create a new client instead of overwriting one.
                            If lcls.hayDatos = False Then
                                lcls.addItem()
                            End If

                            lcls.prUnRegistro(Clientes.campo.Nombre) = txtNombreCliente.Text.Trim
                            ' Status is stored as "A" when the active box is checked and "I"
                            ' otherwise.
                            lcls.prUnRegistro(Clientes.campo.Estatus) = IIf(chkActivo.Checked, "A", "I")
                            lcls.prUnRegistro(Clientes.campo.Direccion) = txtDireccion.Text.Trim

                            ' Price list mapping: option one gives 1, public price gives 0, and
                            ' any other selection gives 2.
                            If rdbPrecioUno.Checked Then
                                lcls.prUnRegistro(Clientes.campo.preciosAVender) = 1
                            ElseIf rdbPrecioPublico.Checked Then
                                lcls.prUnRegistro(Clientes.campo.preciosAVender) = 0
                            Else
                                lcls.prUnRegistro(Clientes.campo.preciosAVender) = 2
                            End If

                            lcls.prUnRegistro(Clientes.campo.Telefono) = txtTelefono.Text.Trim
                            ' Every client saved from this form is stored with type "R".
                            lcls.prUnRegistro(Clientes.campo.TipoCliente) = "R"
                            lcls.prUnRegistro(Clientes.campo.rfc) = txtRFC.Text.Trim
                            lcls.prUnRegistro(Clientes.campo.Colonia) = txtColonia.Text.Trim
                            lcls.prUnRegistro(Clientes.campo.CodigoPostal) = txtCodigoPostal.Text.Trim
                            lcls.prUnRegistro(Clientes.campo.Ciudad) = txtCiudad.Text.Trim
                            lcls.prUnRegistro(Clientes.campo.Municipio) = txtMunicipioDelegacion.Text.Trim
                            lcls.prUnRegistro(Clientes.campo.Estado) = txtEstado.Text.Trim
                            lcls.prUnRegistro(Clientes.campo.CorreoElectronico) = txtCorreoElectronico.Text.Trim
                            ' The invoice payment method comes from the selected item's DataValue,
                            ' so an item must be selected at this point.
                            lcls.prUnRegistro(Clientes.campo.metodoPagoFactura) = cboMetodoPagoFactura.SelectedItem.DataValue
                            lcls.prInformacionCredito(Clientes.credito.LimiteCredito) = txtLimiteCredito.Text.Trim

                            lblnRes = lcls.Guardar(False)

                            ' The commit follows the save whatever Boolean it returned. Only an
                            ' exception reaches the RollbackTran in the Catch block.
                            lcnConexion.CommitTran()

                            If lblnRes Then
                                ' The success message depends on lComponentesInicializados:
                                ' msgInserccion when it is True, msgGuardadoCorrecto when it is
                                ' False. Either way the form is then cleared for a new entry.
                                If Me.lComponentesInicializados Then
                                    mostrarMensaje(mensajes.msgInserccion)
                                Else
                                    mostrarMensaje(mensajes.msgGuardadoCorrecto)
                                End If
                                Nuevo(True)
                            End If
                            lcls = Nothing
                        End If
                    Case Windows.Forms.DialogResult.No
                        respuesta = System.Windows.Forms.DialogResult.No
                        ' Declining to save throws the edits away by resetting the form. Buscar
                        ' relies on this before it loads another client.
                        Nuevo(True)
                    Case Windows.Forms.DialogResult.Cancel
                        respuesta = System.Windows.Forms.DialogResult.Cancel
                End Select
            End If

            Return lblnRes

        Catch ex As Exception
            ' Rolls back before wrapping the error, so a failure while filling fields or saving
            ' does not leave a partial client in an open transaction.
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar los datos", ex)
        End Try
    End Function
#End Region

End Class
