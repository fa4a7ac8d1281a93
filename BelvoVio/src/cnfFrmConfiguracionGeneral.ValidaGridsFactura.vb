' Validates and reacts to parts of the general configuration form. It checks the
' electronic-invoice settings, detects pending changes in the layout grids and expense tables,
' splits coordinate strings, and handles supplier selection and cell navigation in several grids.
' The validators stop at the first failing rule: they bring the invoice section forward, show a
' message, focus the control to correct and return False. Supplier picks read the chosen code from
' shared form state. For the main supplier, the form is then cleared and that supplier's layout
' reloaded. Validators wrap and rethrow errors, while event handlers show them to the user.
Imports ModuloCatalogos.ConfiguracionGeneralDS
Imports ModuloInventarios.cnfDSsetupTableAdapters
Imports ModuloCatalogos.clasesConfiguracionGeneral
Imports ModuloInventarios.entradasProveedorDS
Imports ModuloCatalogos.FormulaDS
Imports ModuloInventarios.clasesEntradasProveedor
Imports System.collections
Imports Torvavan.TI.CalleRo.clasesCalleRo
Imports Torvavan.TI.CalleRo.SD_AdmonSDs
Imports Torvavan.TI.CalleRo.clasesBoxes
Imports ModuloVentas.clasesVentas
Imports ModuloVentas.VentasDS
Imports unpartidaDS
Imports ModuloVentas.vtaDSCorte
Imports ModuloVentas.clasesVentasDetalle

Partial Public Class cnfFrmConfiguracionGeneral
    Inherits cnfFrmBase


#Region " Funciones y Procedimientos "

    ''' <summary>
    ''' Reports whether any of the seven layout grids for the given supplier has unsaved changes. It
    ''' asks fnValidaCambiosGrids about grid indexes 1 to 7 and leaves each answer in the form-level
    ''' fields lResultado1 to lResultado7.
    ''' </summary>
    Private Function fnValidaGrids(ByVal codigoProveedor As Integer) As Boolean

        Try
            ' All seven checks run before the answers are combined, so every field is refreshed
            ' even when an earlier grid already reports a change.
            lResultado1 = fnValidaCambiosGrids(codigoProveedor, 1)
            lResultado2 = fnValidaCambiosGrids(codigoProveedor, 2)
            lResultado3 = fnValidaCambiosGrids(codigoProveedor, 3)
            lResultado4 = fnValidaCambiosGrids(codigoProveedor, 4)
            lResultado5 = fnValidaCambiosGrids(codigoProveedor, 5)
            lResultado6 = fnValidaCambiosGrids(codigoProveedor, 6)
            lResultado7 = fnValidaCambiosGrids(codigoProveedor, 7)
            ' VB's = binds tighter than Or, so the last term compares lResultado7 with True. The
            ' expression is True when any of the seven flags is True; for example, a change only
            ' in grid 4 gives True.
            If lResultado1 Or lResultado2 Or lResultado3 Or lResultado4 Or lResultado5 Or lResultado6 Or _
            lResultado7 = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any failure from a grid check is rethrown with the original exception kept as the
            ' inner exception.
            Throw New Exception("Error al validar grids General", ex)
        End Try

    End Function

    ''' <summary>
    ''' Validates the electronic-invoice settings only when at least one invoicing mode checkbox is
    ''' ticked. With none ticked it returns True without reading any field. Each failing rule shows
    ''' its message, brings the invoice section forward and focuses the field to correct before
    ''' returning False.
    ''' </summary>
    Private Function validaDatosFacturaElectronica() As Boolean
        Try
            If chkFacturaMediosPropios.Checked Or chkFacturacionProveedor.Checked Or chkFacturaCodigoBarrasBidimensional.Checked Then
                ' Val reads the leading number of the text and yields 0 for empty or non-numeric
                ' input. So an empty final folio with initial 5 fails here, as 5 >= 0. Equal
                ' folios are also rejected.
                If Val(txtFolioInicial.Text) >= Val(txtFolioFinal.Text) Then
                    MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                    mostrarMensaje("El Folio Final debe ser mayor al Folio Inicial", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    txtFolioFinal.Focus()
                    Return False
                ElseIf Val(txtConsecutivo.Text) > Val(txtFolioFinal.Text) + 1 Then
                    MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                    mostrarMensaje("El Consecutivo no puede ser mayor al Folio Final", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    txtConsecutivo.Focus()
                    Return False
                ElseIf Val(txtConsecutivo.Text) < Val(txtFolioInicial.Text) Then
                    MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                    mostrarMensaje("El Consecutivo no puede ser menor al Folio Inicial", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    txtConsecutivo.Focus()
                    Return False
                ElseIf chkFacturaMediosPropios.Checked Or chkFacturacionProveedor.Checked Then
                    ' A zero folio or consecutive counts as missing here. Non-numeric text is also
                    ' caught, since Val returns 0 for it.
                    If txtContraseñaCertificado.Text = "" Or txtRutaLlave.Text = "" Or _
                    Val(txtFolioInicial.Text) = 0 Or Val(txtFolioFinal.Text) = 0 Or Val(txtConsecutivo.Text) = 0 _
                    Or txtUbicacionArchivos.Text = "" Or txtRutaCertificado.Text = "" Then
                        mostrarMensaje("Debe capturar todos los datos de la configuración de la Factura Electrónica", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                        txtContraseñaCertificado.Focus()
                        Return False
                    ElseIf txtRutaCertificado.Text.Length > 300 Then
                        MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                        mostrarMensaje("La ruta del certificado no puede ser mayor de 300 caracteres", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        txtRutaCertificado.Focus()
                        Return False
                    ElseIf My.Computer.FileSystem.FileExists(txtRutaCertificado.Text) = False Then
                        MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                        mostrarMensaje("No existe el archivo del certificado en la ruta proporcionada", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        txtRutaCertificado.Focus()
                        Return False
                    ElseIf txtRutaLlave.Text.Length > 300 Then
                        MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                        mostrarMensaje("La ruta de la llave no puede ser mayor de 300 caracteres", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        txtRutaLlave.Focus()
                        Return False
                    ElseIf My.Computer.FileSystem.FileExists(txtRutaLlave.Text) = False Then
                        MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                        mostrarMensaje("No existe el archivo del certificado en la ruta proporcionada", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        txtRutaLlave.Focus()
                        Return False
                    ElseIf txtUbicacionArchivos.Text.Length > 200 Then
                        MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                        mostrarMensaje("La ruta de los archivo no puede ser mayor de 200 caracteres", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        txtUbicacionArchivos.Focus()
                        Return False
                    ElseIf My.Computer.FileSystem.DirectoryExists(txtUbicacionArchivos.Text) = False Then
                        MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                        ' Any answer other than Yes, including Cancel, ends validation with False.
                        If mostrarMensaje("No existe la carpeta de los archivo, ¿Desea crearla?", cnfFrmMensajes.tipoBotones.YesNoCancel, cnfFrmMensajes.tipoIcono.tipoPregunta) = Windows.Forms.DialogResult.Yes Then
                            Try
                                ' If creation throws, the full exception text is shown to the user
                                ' and validation returns False.
                                My.Computer.FileSystem.CreateDirectory(txtUbicacionArchivos.Text)
                            Catch ex As Exception
                                mostrarMensaje("No se puede crear la carpeta de los archivo, Motivo: " & ex.ToString, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                Return False
                            End Try
                        Else
                            txtUbicacionArchivos.Focus()
                            Return False
                        End If
                    End If

                    ' Own-means invoicing additionally needs an approval number and a non-zero
                    ' approval year. Provider invoicing instead needs the settings of the provider
                    ' selected by the radio buttons.
                    If chkFacturaMediosPropios.Checked Then
                        If txtNumeroAprobacion.Text = "" Then
                            mostrarMensaje("Proporcione el Número de Aprobación de la configuración de la Factura Electrónica", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                            txtNumeroAprobacion.Focus()
                            Return False
                        ElseIf Val(txtAñoAprobacion.Text) = 0 Then
                            mostrarMensaje("Proporcione el Año de Aprobación de la configuración de la Factura Electrónica", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                            txtAñoAprobacion.Focus()
                            Return False
                        End If
                    Else
                        ' Only the provider whose radio button is checked is validated. If neither
                        ' rbDiverza nor rbPAX is checked, no provider fields are tested and
                        ' validation goes on to return True.
                        If rbDiverza.Checked Then
                            ' Each provider URL and certificate path must be non-empty and at most
                            ' 300 characters, tested in that order for each field.
                            If txtWebServiceDiverza.Text = "" Then
                                mostrarMensaje("Proporcione la ruta del servicio web del proveedor", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                txtWebServiceDiverza.Focus()
                                Return False
                            ElseIf txtWebServiceDiverza.Text.Length > 300 Then
                                mostrarMensaje("La ruta del servicio web del proveedor no puede ser mayor de 300 caracteres", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                txtWebServiceDiverza.Focus()
                                Return False
                            ElseIf txtCertificadoDiverza.Text = "" Then
                                mostrarMensaje("Proporcione la ruta del certificado del proveedor", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                txtCertificadoDiverza.Focus()
                                Return False
                            ElseIf txtCertificadoDiverza.Text.Length > 300 Then
                                mostrarMensaje("La ruta del certificado del proveedor no puede ser mayor de 300 caracteres", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                txtCertificadoDiverza.Focus()
                                Return False
                            ElseIf txtWebServiceCancelacionDiverza.Text = "" Then
                                mostrarMensaje("Proporcione la ruta del servicio web de cancelación del proveedor", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                txtWebServiceCancelacionDiverza.Focus()
                                Return False
                            ElseIf txtWebServiceCancelacionDiverza.Text.Length > 300 Then
                                mostrarMensaje("La ruta del servicio web de cancelación del proveedor no puede ser mayor de 300 caracteres", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                txtWebServiceCancelacionDiverza.Focus()
                                Return False
                            End If
                        Else
                            ' For PAX, the user, password and URL for stamping and for
                            ' cancellation must each be non-empty. No length limit is applied to
                            ' these six fields.
                            If rbPAX.Checked Then
                                If txtPAXUsuarioTimbrado.Text = "" Then
                                    mostrarMensaje("Proporcione el usuario para el timbrado de PAX", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                    txtPAXUsuarioTimbrado.Focus()
                                    Return False
                                ElseIf txtPAXContrasenaTimbrado.Text = "" Then
                                    mostrarMensaje("Proporcione la contraseña para el timbrado de PAX", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                    txtPAXContrasenaTimbrado.Focus()
                                    Return False
                                ElseIf txtPAXRutaTimbre.Text = "" Then
                                    mostrarMensaje("Proporcione la URL para el timbrado de PAX", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                    txtPAXRutaTimbre.Focus()
                                    Return False
                                ElseIf txtPAXUsuarioCancelacion.Text = "" Then
                                    mostrarMensaje("Proporcione el usuario para la cancelación de PAX", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                    txtPAXUsuarioCancelacion.Focus()
                                    Return False
                                ElseIf txtPAXContrasenaCancelacion.Text = "" Then
                                    mostrarMensaje("Proporcione la contraseña para la cancelación de PAX", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                    txtPAXContrasenaCancelacion.Focus()
                                    Return False
                                ElseIf txtPAXURLCancelacion.Text = "" Then
                                    mostrarMensaje("Proporcione la URL para el timbrado de PAX", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                    MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                                    txtPAXURLCancelacion.Focus()
                                    Return False
                                End If
                            End If
                        End If
                    End If
                ElseIf chkFacturaCodigoBarrasBidimensional.Checked Then
                    If txtNumeroAprobacionCFCBB.Text = "" Then
                        mostrarMensaje("Proporcione el Número de Aprobación de la configuración de la Factura Electrónica de CBB", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                        txtNumeroAprobacionCFCBB.Focus()
                        Return False
                    ElseIf IsNothing(picCodigoBarrasBidimensional.Image) Then
                        mostrarMensaje("Debe seleccionar la imagen del código bidimensional para la Factura Electrónica", cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        MuestraBotonSeleccionado(SeccionConfig.ConfigFacturaElectronica)
                        btnSeleccionarCBB.Focus()
                        Return False
                    End If
                End If
            End If

            ' Reached when every applicable rule passed, or when no invoicing mode is ticked.
            Return True

        Catch ex As Exception
            Throw New Exception("Error al tratr de validar los datos de la factura electrónica", ex)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Splits a coordinate text of the form "x,y" into the form-level values lValorCoordenada1 and
    ''' lValorcoordenada2, returning True when a coordinate was present. Both values are reset to 0
    ''' first, so a False result leaves zeros. For example, "12,34" sets 12 and 34, while an empty
    ''' string leaves 0 and 0.
    ''' </summary>
    Public Function fnSepararCadena(ByVal coordenada As String) As Boolean

        Dim vCadena() As String
        Dim iCont As Short

        Try
            lValorCoordenada1 = 0
            lValorcoordenada2 = 0

            ' Only the exact text "NULL" followed by three spaces is turned into an empty
            ' coordinate; other spellings fall through to the length test.
            If coordenada = "NULL   " Then
                coordenada = ""
            End If

            ' Text made only of spaces also counts as empty and returns False.
            If coordenada.Trim.Length > 0 Then

                iCont = 0
                ' Only the first two comma-separated parts are used. Text without a comma gives a
                ' single element, so reading the second one throws, and that exception is rethrown
                ' wrapped below.
                vCadena = (coordenada.Split(","c))
                ' Val takes the leading number of each part, so " 15" gives 15 and a non-numeric
                ' part gives 0. CInt then rounds any decimal to even, so "2.5" becomes 2.
                lValorCoordenada1 = CInt(Val(vCadena(0)))
                lValorcoordenada2 = CInt(Val(vCadena(1)))

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al separar la cadena de posiciones", ex)
        End Try

    End Function

    ''' <summary>
    ''' Returns True as soon as any row of ldtCatalagoGastos is in any state other than Unchanged,
    ''' such as added, modified or deleted. It returns False when every row is unchanged or the
    ''' table is empty.
    ''' </summary>
    Private Function cambiosCatalagoGastos() As Boolean
        Try
            For Each lCatalagoGastosDTRow As ModuloCatalogos.ConfiguracionGeneralDS.catalagoGastosDTRow In ldtCatalagoGastos
                If lCatalagoGastosDTRow.RowState = DataRowState.Deleted Then
                    Return True
                ElseIf lCatalagoGastosDTRow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Applies the same row-state test to the configuracionGastosDT table of the form's
    ''' ConfiguracionGeneralDS dataset. Deleted rows are still enumerated there and count as
    ''' changes.
    ''' </summary>
    Private Function cambiosConfiguracionGastos() As Boolean
        Try
            For Each lconfiguracionGastosDTRow As ModuloCatalogos.ConfiguracionGeneralDS.configuracionGastosDTRow In ConfiguracionGeneralDS.configuracionGastosDT
                If lconfiguracionGastosDTRow.RowState = DataRowState.Deleted Then
                    Return True
                ElseIf lconfiguracionGastosDTRow.RowState <> DataRowState.Unchanged Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios.", ex)
        End Try
    End Function

    ''' <summary>
    ''' Applies the record picked in the quick-search grid to whichever text box opened the search.
    ''' That box is identified by the name stored in EntradaDatosConsultaRapida, and the picked code
    ''' comes from ConsultaRapidaValorRegresado.
    ''' </summary>
    Private Sub grdConsultaRapida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdConsultaRapida.DoubleClick
        Try
            Select Case EntradaDatosConsultaRapida
                Case txtNombreProveedor.Name
                    With txtNombreProveedor
                        ' FillData loads the supplier into lclsProveedores. On success the name is
                        ' read through prUnRegistro, and the box's Tag keeps the shown text.
                        If lclsProveedores.FillData(ConsultaRapidaValorRegresado) = True Then
                            lCodigoProveedor = ConsultaRapidaValorRegresado
                            txtNombreProveedor.Value = lclsProveedores.prUnRegistro(ModuloCatalogos.Proveedores.campo.NOMBRE)
                            txtNombreProveedor.Tag = txtNombreProveedor.Text

                            txtConsulta.Focus()
                            ' The form is cleared before the layout for the current branch and
                            ' supplier is loaded into lDSConfiguracion. TraeDatosLayOut then shows
                            ' that data, and BloqueColumnasGrid gets False here versus True when
                            ' no supplier matched.
                            Limpiar()
                            lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, lDSConfiguracion, 1)
                            TraeDatosLayOut()
                            BloqueColumnasGrid(False)
                        Else
                            ' When the code matches no supplier, the stored code and the text are
                            ' cleared and the box is re-enabled.
                            lCodigoProveedor = 0
                            txtNombreProveedor.Value = ""
                            txtNombreProveedor.Tag = ""

                            txtNombreProveedor.Enabled = True
                            txtNombreProveedor.Focus()
                            BloqueColumnasGrid(True)
                        End If
                        ' Focus ends on txtConsulta in both outcomes, replacing the focus given to
                        ' the supplier box in the failure branch.
                        txtConsulta.Focus()
                    End With
                ' The order-supplier box only records the code in lCodigoProveedorPedidos and
                ' shows the name; no layout is reloaded for it.
                Case txtNombreProveedorPedidos.Name
                    With txtNombreProveedorPedidos
                        If lclsProveedores.FillData(ConsultaRapidaValorRegresado) = True Then
                            lCodigoProveedorPedidos = ConsultaRapidaValorRegresado
                            txtNombreProveedorPedidos.Value = lclsProveedores.prUnRegistro(ModuloCatalogos.Proveedores.campo.NOMBRE)
                            txtConsulta.Focus()
                        Else
                            lCodigoProveedorPedidos = 0
                            txtNombreProveedorPedidos.Value = ""
                            txtNombreProveedorPedidos.Enabled = True
                            txtNombreProveedorPedidos.Focus()
                        End If
                        txtConsulta.Focus()
                    End With
            End Select
        Catch ex As Exception
            ' Errors are shown to the user here rather than rethrown, as this handler has no
            ' caller to report to.
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enter in the quick-search grid performs the same selection as a double-click, with two
    ''' differences. A successful main-supplier pick also disables the supplier box. After a failed
    ''' pick, focus is not moved back to txtConsulta, so it stays on the box to retype.
    ''' </summary>
    Private Sub grdConsultaRapida_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdConsultaRapida.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case EntradaDatosConsultaRapida
                    Case txtNombreProveedor.Name
                        With txtNombreProveedor
                            If lclsProveedores.FillData(ConsultaRapidaValorRegresado) = True Then
                                lCodigoProveedor = ConsultaRapidaValorRegresado
                                txtNombreProveedor.Value = lclsProveedores.prUnRegistro(ModuloCatalogos.Proveedores.campo.NOMBRE)
                                txtNombreProveedor.Tag = txtNombreProveedor.Text
                                txtNombreProveedor.Enabled = False
                                txtConsulta.Focus()
                                Limpiar()
                                lClsConfiguracionGeneral.FillDataLayOut(lcodigoSucursal, lCodigoProveedor, lDSConfiguracion, 1)
                                TraeDatosLayOut()
                                BloqueColumnasGrid(False)
                            Else
                                lCodigoProveedor = 0
                                txtNombreProveedor.Value = ""
                                txtNombreProveedor.Tag = ""
                                txtNombreProveedor.Enabled = True
                                txtNombreProveedor.Focus()
                                BloqueColumnasGrid(True)
                            End If
                        End With
                    Case txtNombreProveedorPedidos.Name
                        With txtNombreProveedorPedidos
                            If lclsProveedores.FillData(ConsultaRapidaValorRegresado) = True Then
                                lCodigoProveedorPedidos = ConsultaRapidaValorRegresado
                                txtNombreProveedorPedidos.Value = lclsProveedores.prUnRegistro(ModuloCatalogos.Proveedores.campo.NOMBRE)
                                txtConsulta.Focus()

                            Else
                                lCodigoProveedorPedidos = 0
                                txtNombreProveedorPedidos.Value = ""
                                txtNombreProveedorPedidos.Enabled = True
                                txtNombreProveedorPedidos.Focus()
                            End If
                        End With
                End Select
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try

    End Sub

    ''' <summary>
    ''' After an edit in the price-change grid, the cursor moves from column 2 to column 3, and from
    ''' column 3 to column 2 of the next row. Rows are zero-based and wrap after row 2, so an edit
    ''' in row 2, column 3 lands on row 0, column 2.
    ''' </summary>
    Private Sub grdCambioPrecios_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdCambioPrecios.AfterColUpdate
        Try
            Select Case e.ColIndex
                Case 2
                    grdCambioPrecios.Col = 3
                    grdCambioPrecios.Focus()
                Case 3
                    If grdCambioPrecios.Row <> 2 Then
                        grdCambioPrecios.Row += 1
                        grdCambioPrecios.Col = 2
                        grdCambioPrecios.Focus()
                    Else
                        grdCambioPrecios.Row = 0
                        grdCambioPrecios.Col = 2
                        grdCambioPrecios.Focus()
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter in the same grid goes from column 2 to column 3, and from column 3 to column
    ''' 1 of the next row, wrapping after row 2 to row 0. Enter in any other column leaves the
    ''' cursor where it is.
    ''' </summary>
    Private Sub grdCambioPrecios_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdCambioPrecios.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                Select Case grdCambioPrecios.Col
                    Case 2
                        grdCambioPrecios.Col = 3
                        grdCambioPrecios.Focus()
                    Case 3
                        If grdCambioPrecios.Row <> 2 Then
                            grdCambioPrecios.Row += 1
                            grdCambioPrecios.Col = 1
                            grdCambioPrecios.Focus()
                        Else
                            grdCambioPrecios.Row = 0
                            grdCambioPrecios.Col = 1
                            grdCambioPrecios.Focus()
                        End If
                End Select
            End If
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The order-prices grid uses the same movement but wraps after row 3, so rows 0 to 3 are
    ''' cycled. After editing row 3, column 3, the cursor lands on row 0, column 2.
    ''' </summary>
    Private Sub grdPreciosPedido_AfterColUpdate(ByVal sender As Object, ByVal e As C1.Win.C1TrueDBGrid.ColEventArgs) Handles grdPreciosPedido.AfterColUpdate
        Try
            Select Case e.ColIndex
                Case 2
                    grdPreciosPedido.Col = 3
                    grdPreciosPedido.Focus()
                Case 3
                    If grdPreciosPedido.Row <> 3 Then
                        grdPreciosPedido.Row += 1
                        grdPreciosPedido.Col = 2
                        grdPreciosPedido.Focus()
                    Else
                        grdPreciosPedido.Row = 0
                        grdPreciosPedido.Col = 2
                        grdPreciosPedido.Focus()
                    End If
            End Select
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

End Class
