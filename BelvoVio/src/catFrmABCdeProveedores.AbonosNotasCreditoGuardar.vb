' Handles a supplier screen in three areas: settling a supplier's credit purchases against cash
' withdrawals, credit notes and a typed payment; registering credit notes with their bonus rows;
' and saving, loading, clearing and printing the supplier record. calcularImporteAPagar totals the
' purchases and stores the raw sum in lblTotalCompras.Tag. It then calls calcularImporteRestante,
' which writes the totals and the remaining or surplus amount into labels. guardaAbonoProveedor
' recalculates and parses those label texts back into numbers, so the labels are shared state
' between the calculation and the save. Most methods reach the data through claseCatalogos cast to
' Proveedores.
Imports ModuloCatalogos.ProveedoresDS
Imports ModuloCatalogos
Imports System.ComponentModel

Partial Public Class catFrmABCdeProveedores
    Inherits BelvoVio.cnfFrmBaseCatalogos


#Region "Metodos"

#Region "Solo Proveedores"
    ''' <summary>
    ''' Reads the purchase total from lblTotalCompras.Tag, so it must run after
    ''' calcularImporteAPagar has set that Tag. It subtracts the checked cash movements, the checked
    ''' credit notes and the amount to pay. The sign of the result picks "Restan" or "Sobran", and
    ''' the label always shows the absolute value.
    ''' </summary>
    Private Sub calcularImporteRestante()
        Try

            Dim importeTotal As Double = 0.0
            Dim importeTotalNotasCredito As Double = 0.0
            Dim importeTotalSumaNotasCredito As Double = 0.0

            importeTotal = Val(lblTotalCompras.Tag)
            Dim registroMovimientosCaja As ListadoMovimientosCajaDTRow
            ' Only rows whose aplicar flag is True add their importe. Unchecked rows are still
            ' shown in the grid but do not reduce the balance.
            For i As Integer = 0 To ldtMovimientosCaja.Rows.Count - 1
                registroMovimientosCaja = ldtMovimientosCaja.Item(i)
                If registroMovimientosCaja.aplicar = True Then
                    importeTotalSumaNotasCredito = importeTotalSumaNotasCredito + registroMovimientosCaja.importe
                End If
                registroMovimientosCaja = Nothing
            Next

            Dim registroNotaCredito As ProveedoresDS.NotasCreditoDTRow
            For i As Integer = 0 To CType(claseCatalogos, Proveedores).prNotasCreditoDT.Rows.Count - 1
                registroNotaCredito = CType(claseCatalogos, Proveedores).prNotasCreditoDT.Item(i)
                If registroNotaCredito.aplicar = True Then
                    importeTotalNotasCredito = importeTotalNotasCredito + registroNotaCredito.importe
                End If
                registroNotaCredito = Nothing
            Next

            ' Example: purchases 1000, checked withdrawals 200, checked notes 300, payment 600
            ' gives -100. The label then shows "Sobran" and 100.00.
            importeTotal = importeTotal - importeTotalSumaNotasCredito - importeTotalNotasCredito - Val(txtImporteAbonar.Value)
            lblTotalRetirosCaja.Text = Format(importeTotalSumaNotasCredito, "###,###,##0.00")
            lblTotalNotaCredito.Text = Format(importeTotalNotasCredito, "###,###,##0.00")
            ' A negative balance means more money was applied than is owed. The amount is flipped
            ' to positive, and the Restan/Sobran label carries the direction.
            If importeTotal < 0 Then
                importeTotal = importeTotal * -1
                lblRestaSobra.Text = "Sobran"
            Else
                lblRestaSobra.Text = "Restan"
            End If
            lblFaltaPorPagar.Text = Format(importeTotal, "##,###,##0.00")


        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el importe del pago", ex)
        End Try
    End Sub
    ''' <summary>
    ''' The total is the sum of each purchase row's pago, not its importe. Each row's saldo is
    ''' rewritten as importe minus pago, so importe 500 with pago 200 leaves saldo 300. The method
    ''' ends by calling calcularImporteRestante so both the purchase label and the balance labels
    ''' stay consistent.
    ''' </summary>
    Private Sub calcularImporteAPagar()
        Try
            Dim regComprasCreditoAbonos As ProveedoresDS.ComprasCreditoAbonosDTRow
            Dim totalCompras As Double = 0.0
            'Forzamos siempre a poder seleccionar las compras
            CType(claseCatalogos, Proveedores).prComprasCreditoAbonosDT.saldoColumn.ReadOnly = False
            For i As Integer = 0 To CType(claseCatalogos, Proveedores).prComprasCreditoAbonosDT.Rows.Count - 1
                regComprasCreditoAbonos = CType(claseCatalogos, Proveedores).prComprasCreditoAbonosDT.Item(i)
                totalCompras = totalCompras + CDbl(regComprasCreditoAbonos.pago)

                regComprasCreditoAbonos.saldo = CDbl(regComprasCreditoAbonos.importe - regComprasCreditoAbonos.pago)
                regComprasCreditoAbonos = Nothing
            Next
            lblTotalCompras.Text = Format(totalCompras, "##,###,##0.00")
            ' The unformatted Double is kept in Tag so calcularImporteRestante does not have to
            ' parse the formatted text.
            lblTotalCompras.Tag = totalCompras
            calcularImporteRestante()
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el importe a pagar", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sums subtotal, IVA and total over every bonus header row, with no aplicar filter. The
    ''' difference is the typed note total minus the summed total, and a DBNull note total counts as
    ''' 0. Example: note total 1160, rows total 1000, difference 160.00. cambiosNotaCredito later
    ''' reads lblSelTotal.
    ''' </summary>
    Private Sub calcularBonificaciones()
        Try
            Dim subTotal As Double = 0.0
            Dim iva As Double = 0.0
            Dim total As Double = 0.0
            Dim diferencia As Double = 0.0
            Dim registroBonificacion As ProveedoresDS.ListadoBonificacionesCabDTRow
            Dim cont As Integer

            For cont = 0 To ldtBonificacionesListadoCab.Rows.Count - 1
                registroBonificacion = ldtBonificacionesListadoCab.Item(cont)
                subTotal += registroBonificacion.subTotal
                iva += registroBonificacion.importeIVA
                total += registroBonificacion.total
                registroBonificacion = Nothing
            Next
            diferencia = IIf(TxtTotal.Value Is DBNull.Value, 0, TxtTotal.Value) - total

            lblSelSubTotal.Text = Format(subTotal, "##,##0.00")
            lblSelIVA.Text = Format(iva, "##,##0.00")
            lblSelTotal.Text = Format(total, "##,##0.00")
            lblSelDiferencia.Text = Format(diferencia, "##,##0.00")
        Catch ex As Exception
            Throw New Exception("Error al tratar de calcular el importe de las bonificaciones", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Recalculates, then reads the totals back from the label texts. With no purchases it shows a
    ''' message and returns False. If the displayed remainder is at most 0.99 it asks for
    ''' confirmation and, on Yes, saves the payment. Because the label holds an absolute value, a
    ''' surplus of 0.50 also passes. Otherwise it shows a message that depends on Restan/Sobran and
    ''' returns False.
    ''' </summary>
    Private Function guardaAbonoProveedor(ByRef respuesta As DialogResult) As Boolean
        Try
            Dim resultado As Boolean
            calcularImporteAPagar()
            Dim faltaPagar, precioTotNotasCredito, precioTotRetiroCaja, importeAbonar, precioTotCompras As Double
            precioTotRetiroCaja = Double.Parse(lblTotalRetirosCaja.Text)
            precioTotNotasCredito = Double.Parse(lblTotalNotaCredito.Text)
            ' Double.Parse accepts the group separators written by Format, because its default
            ' number style allows thousands separators for the current culture.
            importeAbonar = Double.Parse(txtImporteAbonar.Value)
            precioTotCompras = Double.Parse(lblTotalCompras.Text)
            faltaPagar = Double.Parse(lblFaltaPorPagar.Text)
            If precioTotCompras = 0 Then
                mostrarMensaje(148)
                Return False
            ElseIf (faltaPagar <= 0.99) Then
                ' respuesta is only assigned in this branch; on every other path it keeps the
                ' caller's value.
                respuesta = mostrarMensaje(149)
                If respuesta <> DialogResult.Yes Then
                    Return False
                End If
                ' Passes the branch code, the cash movement table with its aplicar flags and the
                ' logged user's IDUsuarioCifrado. The Boolean returned by GuardarPago becomes this
                ' function's result.
                resultado = CType(claseCatalogos, Proveedores).GuardarPago(True, lClsConfiguracionGeneral.prCodigoSucursal, ldtMovimientosCaja, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado)

                Return resultado
            ElseIf (faltaPagar > 0.99 And lblRestaSobra.Text = "Restan") Then
                mostrarMensaje(150)
            ElseIf (faltaPagar > 0.99 And lblRestaSobra.Text = "Sobran") Then
                mostrarMensaje(151)
            End If
            ' Refreshes the labels after the warning so the screen matches the current selections.
            calcularImporteRestante()
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de aplicar el abono al proveedor", ex)
        End Try
    End Function
    ''' <summary>
    ''' True shows the credit-note registration panel and hides the account, detail and list panels.
    ''' False returns to the account statement and resets the payment amount, both Value and Tag, to
    ''' 0.
    ''' </summary>
    Private Sub mostrarPanelRegNotasCredito(ByVal mostrar As Boolean)
        Try
            If mostrar Then
                pnlCabeceroProveedor.Visible = True
                pnlEstadoCuenta.Visible = False
                pnlEstadoCuenta.Enabled = False
                pnlRegNotasCredito.Visible = True
                pnlCapturaAbonos.Visible = False
                CerrarPantallaEsc = False
                pnlDetalleCatalogo.Visible = False
                pnlDetalleAbonos.Visible = False
                pnlListadoCatalogo.Visible = False
                pnlCapturaAbonos.BringToFront()
                pnlNotasCredito.Visible = False
                pnlCapturaAbonos.Enabled = True
                lblEncabezadoForma.Text = Me.Text + " - Registrar Notas de Crédito"
                btnEstadoCuenta.Enabled = True
                btnDetalleAbonos.Enabled = True
                btnAbonar.Enabled = True
                btnCancelarPago.Visible = False
                btnRegNotasCredito.Enabled = False
                btnModificar.Enabled = True
                btnGuardar.Enabled = False
                btnBuscar.Enabled = True
                txtFolioNota.Focus()
            Else
                btnAbonar.Enabled = True
                btnEstadoCuenta.Enabled = False
                txtImporteAbonar.Value = 0
                txtImporteAbonar.Tag = 0
                pnlRegNotasCredito.Visible = False
                pnlEstadoCuenta.Visible = True
                pnlEstadoCuenta.Enabled = True
                lblEncabezadoForma.Text = Me.Text + " - Estado de Cuenta"
            End If
            ' These settings run after either branch and override what the branches set for the
            ' same buttons. Printing is disabled in both modes.
            btnDetalleAbonos.Enabled = True
            btnCancelarPago.Visible = False
            btnModificar.Enabled = True
            btnGuardar.Enabled = False
            btnBuscar.Enabled = True

            btnImprimir.Enabled = False

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar/ocultar el panel de Abonos", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reports unsaved note data when the folio is non-empty or any amount is non-zero. Val reads
    ''' only the leading numeric part, so formatted text such as "1,160.00" gives 1, which is still
    ''' non-zero, and "0.00" gives 0.
    ''' </summary>
    Private Function cambiosNotaCredito() As Boolean
        Try
            If txtFolioNota.Text.Length <> 0 Then
                Return True
            End If

            If Val(txtSubTotal.Text) <> 0 Then
                Return (True)
            End If

            If Val(txtIVA.Text) <> 0 Then
                Return (True)
            End If

            If Val(TxtTotal.Text) <> 0 Then
                Return (True)
            End If

            If Val(lblSelTotal.Text) <> 0 Then
                Return (True)
            End If

            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar los cambios en el registro de NC", ex)
        End Try
    End Function
    ''' <summary>
    ''' Runs the lookup through a new Proveedores on the same connection, filling a local table so
    ''' the form's claseCatalogos data is left untouched. Without a loaded supplier (hayDatos False)
    ''' it returns False without querying. When fillDataNotaCredito returns True for the supplier
    ''' code and trimmed folio, it shows message 233, refocuses the folio and returns True.
    ''' </summary>
    Private Function existeNotaCredito() As Boolean
        Try
            Dim lCpClases As New Proveedores(lcnConexion)
            Dim cxpNotasCredito As New cxpNotasCreditoDTDataTable
            If CType(claseCatalogos, Proveedores).hayDatos Then
                If lCpClases.fillDataNotaCredito(CType(claseCatalogos, Proveedores).prUnRegistro(Proveedores.campo.codigoProveedor), txtFolioNota.Text.Trim, cxpNotasCredito) Then
                    mostrarMensaje(233)
                    txtFolioNota.Focus()
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de verificar si exista la NC", ex)
        End Try
    End Function
    ''' <summary>
    ''' Does nothing and returns False unless cambiosNotaCredito finds entered data. Yes validates,
    ''' builds one note row and saves it together with the bonus rows. No discards through
    ''' Nuevo(True). Cancel only reports the answer back through respuesta.
    ''' </summary>
    Private Function GuardarNotaCredito(Optional ByRef respuesta As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.None) As Boolean
        Try
            Dim lNC As cxpNotasCreditoDTRow
            Dim lTb As New cxpNotasCreditoDTDataTable
            Dim lResultado As Boolean = False

            Dim lmensaje As System.Windows.Forms.DialogResult

            If cambiosNotaCredito() Then

                lmensaje = mostrarMensaje(mensajes.msgGuardarInsert)

                Select Case lmensaje
                    Case Windows.Forms.DialogResult.Yes
                        respuesta = System.Windows.Forms.DialogResult.Yes

                        If validaDatosNotaCredito() Then


                            With CType(claseCatalogos, Proveedores)
                                ' The current date and time is used only for its time part. The
                                ' day comes from dtpFechaDocumento, so the picker's day is
                                ' combined with the current hour, minute and second.
                                Dim Fecha As Date = CType(claseCatalogos, Proveedores).FechaActual(ProyectoBase.ClaseBase.uTipoFecha.FechaHora)
                                ' The supplier code is captured before limpiar runs, because
                                ' limpiar clears claseCatalogos and the code is still needed by
                                ' traeDatos afterwards.
                                Dim codProveedor As Integer = CType(claseCatalogos, Proveedores).prUnRegistro(Proveedores.campo.codigoProveedor)
                                lNC = lTb.NewcxpNotasCreditoDTRow
                                With lNC
                                    .codigoProveedor = codProveedor
                                    .folioNota = txtFolioNota.Text
                                    ' tipoNota is 1 when there are no bonus rows and 2 when at
                                    ' least one exists.
                                    .tipoNota = IIf(ldtBonificacionesListadoCab.Rows.Count = 0, 1, 2)
                                    .fechaNota = New Date(dtpFechaDocumento.Value.Year, dtpFechaDocumento.Value.Month, dtpFechaDocumento.Value.Day, Fecha.Hour, Fecha.Minute, Fecha.Second)
                                    ' The application date, payment folio and concept get fixed
                                    ' defaults, and the offer and financial amounts are zero. Only
                                    ' the subtotal and IVA come from the form.
                                    .fechaAplicacion = "1900-01-01"
                                    .folioPagoAplicacion = ""
                                    .concepto = ""
                                    .subTotal = txtSubTotal.Text
                                    .importeOferta = 0
                                    .importeFinanciero = 0
                                    .importeIVA = txtIVA.Text
                                    .estatus = "V"
                                    .codigoUsuario = lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado
                                End With

                                lTb.AddcxpNotasCreditoDTRow(lNC)

                                ' The note table and the bonus header table go to the class
                                ' together, with the True flag, in a single call.
                                lResultado = .GuardarNotaCredito(lTb, ldtBonificacionesListadoCab, True)


                                ' After a save the form is cleared, the list is reloaded and the
                                ' same supplier is fetched again. The registration panel is then
                                ' reshown so another note can be entered.
                                If lResultado Then
                                    mostrarMensaje(mensajes.msgInserccion)
                                    limpiar()
                                    llenaListado()
                                    traeDatos(codProveedor)
                                    mostrarPanelRegNotasCredito(True)
                                End If
                            End With

                        End If

                    Case Windows.Forms.DialogResult.No
                        respuesta = System.Windows.Forms.DialogResult.No
                        Nuevo(True)

                    Case Windows.Forms.DialogResult.Cancel

                        respuesta = System.Windows.Forms.DialogResult.Cancel

                End Select

            End If

            Return lResultado

        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar la NC", ex)
        End Try
    End Function
    ''' <summary>
    ''' Trims the input, then accepts only 12 or 13 characters. Twelve means 3 letters, 6 digits and
    ''' 3 letters or digits. Thirteen means 4 letters, 6 digits and 3 letters or digits. The loops
    ''' never stop early: any failing position sets the result to False. A Nothing argument fails at
    ''' Trim and is rethrown wrapped.
    ''' </summary>
    Private Function validaRFC(ByVal RFC As String) As Boolean
        Try
            Dim lResultado As Boolean = True


            RFC = RFC.Trim
            ' RFC was already trimmed above, so these further Trim calls do not change the length
            ' being tested.
            If RFC.Trim.Length = 13 Or RFC.Trim.Length = 12 Then
                Dim cont As Integer

                If RFC.Trim.Length = 12 Then
                    'valido los 3 primeros digitos
                    For cont = 0 To 2
                        If Char.IsLetter(RFC(cont)) Then
                        Else
                            lResultado = False
                        End If
                    Next

                    'valido de 3 al 8 digitos, pueden ser numeros
                    For cont = 3 To 8
                        If Char.IsNumber(RFC(cont)) Then
                        Else
                            lResultado = False
                        End If
                    Next

                    'valido de 9 al 11 digitos, pueden ser letras o numeros
                    For cont = 9 To 11
                        If Char.IsLetterOrDigit(RFC(cont)) Then
                        Else
                            lResultado = False
                        End If
                    Next
                Else 'valida para 13 digitos del RFC de las personas fisicas
                    'valido los 4 primeros digitos
                    For cont = 0 To 3
                        If Char.IsLetter(RFC(cont)) Then
                        Else
                            lResultado = False
                        End If
                    Next

                    'valido de 4 al 9 digitos, pueden ser numeros
                    For cont = 4 To 9
                        If Char.IsNumber(RFC(cont)) Then
                        Else
                            lResultado = False
                        End If
                    Next

                    ' The last three positions, 10 to 12, may be letters or digits.
                    For cont = 10 To 12
                        If Char.IsLetterOrDigit(RFC(cont)) Then
                        Else
                            lResultado = False
                        End If
                    Next

                End If
            Else
                lResultado = False

            End If

            Return lResultado

        Catch ex As Exception
            Throw New Exception("Error al validar el RFC", ex)
        End Try
    End Function
    ''' <summary>
    ''' Picks the report from the first visible panel, checked in the order list, account statement,
    ''' then payment detail. A failed report, or no matching panel, shows message 7. The heading is
    ''' the branch name plus a fixed suffix, and the date comes from the database through
    ''' lcnConexion.
    ''' </summary>
    Public Sub Imprimir()
        Try
            If pnlListadoCatalogo.Visible Then
                If Not fnReporte(ParentForm, lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaCorta), "", 6) Then
                    mostrarMensaje(7)
                End If
            ElseIf pnlEstadoCuenta.Visible Then
                If Not fnReporteEstadoCuenta(ParentForm, lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaCorta), "", 6) Then
                    mostrarMensaje(7)
                End If
            ElseIf pnlDetalleAbonos.Visible Then
                If Not fnReporteAbonos(ParentForm, lClsConfiguracionGeneral.prNombreSucursal + " - BelvoVio 1.9", lClsBase.FechaActual(lcnConexion, ProyectoBase.ClaseBase.uTipoFecha.FechaCorta), "", 6) Then
                    mostrarMensaje(7)
                End If
            Else
                mostrarMensaje(7)
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de imprimir el reporte.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' The statement panel opens only when Buscar succeeds. The message shows when the supplier has
    ''' no credit purchase header rows, but the panel stays open.
    ''' </summary>
    Public Sub MostrarEstadoCuenta(ByVal codigoProveedor As Integer)
        Try
            If Me.Buscar(codigoProveedor) = True Then
                mostrarPanelEstadoDeCuenta()
                If CType(claseCatalogos, Proveedores).prComprasCreditoCabDT.Rows.Count = 0 Then
                    mostrarMensaje(99)
                End If
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el estado de cuenta", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Once lComponentesInicializados is set, it loads the supplier directly and returns
    ''' traeDatos's result. Otherwise it first lets Guardar offer to save the current record.
    ''' </summary>
    Public Function Buscar(ByVal codigoProveedor As Integer) As Boolean
        Dim lresultado As Boolean
        Try
            If lComponentesInicializados Then

                lresultado = traeDatos(codigoProveedor)

                Return lresultado

            Else
                Dim Resp As Windows.Forms.DialogResult
                Dim lGuardar As Boolean = Me.Guardar(Resp)
                ' Loading continues when the save succeeded after Yes, was declined with No, or
                ' was never asked because nothing changed (None). Cancel, or Yes with failed
                ' validation or save, returns False. In this branch the result of traeDatos is
                ' ignored.
                If (lGuardar And Resp = Windows.Forms.DialogResult.Yes) Or (Not lGuardar And Resp = Windows.Forms.DialogResult.No) Or (Not lGuardar And Resp = Windows.Forms.DialogResult.None) Then
                    'limpio para cargar el siguiente registro
                    limpiarControles(Me.Controls)
                    limpiar()
                    traeDatos(codigoProveedor)
                    Return True
                Else
                    Return False
                    'No mando a guardar, retorno un falso para que se interrumpa
                    'la carga del formulario
                End If
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de Buscar", ex)

        End Try

    End Function
    ''' <summary>
    ''' Takes the supplier code from the grid's current row. Val turns a non-numeric cell into 0.
    ''' Before initialization it returns True without loading anything.
    ''' </summary>
    Public Function Buscar() As Boolean
        Dim lresultado As Boolean
        Try
            If lComponentesInicializados = True Then
                Dim lCodigoGrupo As Integer = Val(grdListadoProveedores(grdListadoProveedores.Row, col.codigoProveedor).ToString)

                lresultado = traeDatos(lCodigoGrupo)
                Return lresultado

            Else
                Return True
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de Buscar", ex)

        End Try
    End Function
    ''' <summary>
    ''' Acts only when cambios reports edits. The prompt text depends on lComponentesInicializados.
    ''' When nothing changed it returns False and leaves respuesta as passed (None by default),
    ''' which Buscar treats as permission to continue.
    ''' </summary>
    Public Function Guardar(Optional ByRef respuesta As System.Windows.Forms.DialogResult = Windows.Forms.DialogResult.None) As Boolean
        Dim lresultado As Boolean = False

        Try

            If cambios() Then
                Dim lmensaje As System.Windows.Forms.DialogResult

                If lComponentesInicializados Then
                    lmensaje = mostrarMensaje(mensajes.msgGuardarInsert)
                Else
                    lmensaje = mostrarMensaje(mensajes.msgGuardar)
                End If


                Select Case lmensaje
                    Case Windows.Forms.DialogResult.Yes
                        respuesta = System.Windows.Forms.DialogResult.Yes
                        If validaDatos() Then
                            ' The transaction starts only after validation passes. CommitTran runs
                            ' whether or not .Guardar succeeded, and any exception in the Try
                            ' reaches the RollbackTran in the Catch.
                            lcnConexion.BeginTran()
                            With CType(claseCatalogos, Proveedores)
                                ' A record without data gets a new entry through addItem before
                                ' its fields are filled.
                                If Not .hayDatos Then
                                    'Busco el Codigo para el nuevo registro
                                    .addItem()
                                End If
                                .prUnRegistro(Proveedores.campo.nombreProveedor) = txtNombreProveedor.Text.Trim
                                ' The active flag is stored as "A" when checked and "I" otherwise.
                                .prUnRegistro(Proveedores.campo.activo) = IIf(chkActivo.Checked, "A", "I")
                                .prUnRegistro(Proveedores.campo.direccion) = txtDireccion.Text.Trim
                                .prUnRegistro(Proveedores.campo.RFC) = txtRFC.Text.Trim
                                .prUnRegistro(Proveedores.campo.telefonos) = txtTelefono.Text.Trim
                                .prUnRegistro(Proveedores.campo.idTipoProveedor) = cboTipoProveedor.SelectedValue
                                .prUnRegistro(Proveedores.campo.descuento) = txtDescuento.Text
                                lresultado = .Guardar(False)
                                lcnConexion.CommitTran()
                                If lresultado Then
                                    If lComponentesInicializados Then
                                        mostrarMensaje(mensajes.msgInserccion)
                                    Else
                                        mostrarMensaje(mensajes.msgGuardadoCorrecto)
                                    End If
                                    ' A successful save resets the form through Nuevo(True), the
                                    ' same call used when the user answers No.
                                    Nuevo(True)
                                End If
                            End With
                        End If
                    Case Windows.Forms.DialogResult.No
                        respuesta = System.Windows.Forms.DialogResult.No
                        Nuevo(True)
                    Case Windows.Forms.DialogResult.Cancel
                        respuesta = System.Windows.Forms.DialogResult.Cancel

                End Select

            End If

            Return lresultado

        Catch ex As Exception
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar los datos", ex)
        End Try
    End Function
    ''' <summary>
    ''' Resets the detail controls, both data classes and the cash movement and temporary note
    ''' tables. It sets every total label to "0.00" and the balance label to "Restan", hides all
    ''' account panels and disables the account buttons. Values and Tags are reset in pairs, so
    ''' calcularImporteRestante starts from a zero purchase total.
    ''' </summary>
    Public Sub limpiar()
        Try
            limpiarControles(pnlDetalleCatalogo.Controls)
            ' The active checkbox is left checked, with a matching Tag, and disabled, so a cleared
            ' form describes an active supplier the user cannot switch off.
            chkActivo.Checked = True
            chkActivo.Tag = True
            chkActivo.Enabled = False
            lclsProveedoresListado.limpiarDatos()
            CType(claseCatalogos, Proveedores).limpiarDatos()
            ErrorProvider1.Clear()
            lblSaldoCliente.Text = "0.00"
            lblImporteNotasCredito.Text = "0.00"
            lblTotalCompras.Text = "0.00"
            lblTotalCompras.Tag = 0
            txtImporteAbonar.Value = 0.0
            txtImporteAbonar.Tag = 0
            ldtMovimientosCaja.Rows.Clear()
            ldtMovimientosCajaTemp.Rows.Clear()
            ldtNotasCreditoTemp.Rows.Clear()
            lblTotalRetirosCaja.Text = "0.00"
            lblTotalNotaCredito.Text = "0.00"
            lblFaltaPorPagar.Text = "0.00"
            txtDescuento.Value = 0
            txtDescuento.Tag = 0.0
            pnlCabeceroProveedor.Visible = False
            pnlNotasCredito.Visible = False
            pnlRetirosCaja.Visible = False
            pnlCapturaAbonos.Visible = False
            pnlDetalleAbonos.Visible = False
            pnlEstadoCuenta.Visible = False
            pnlRegNotasCredito.Visible = False
            btnEstadoCuenta.Enabled = False
            btnDetalleAbonos.Enabled = False
            btnRegNotasCredito.Enabled = False
            btnAbonar.Enabled = False
            btnCancelarPago.Visible = False
            lblRestaSobra.Text = "Restan"

            txtFolioNota.Value = ""
            txtSubTotal.Value = 0.0
            txtIVA.Value = 0.0
            TxtTotal.Value = 0.0

            lblSelSubTotal.Text = "0.00"
            lblSelIVA.Text = "0.00"
            lblSelTotal.Text = "0.00"
            lblSelDiferencia.Text = "0.00"

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar los datos", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the list class and, through a late-bound call, the grid's current data source before
    ''' refilling. configuraGrid is then reapplied to the reloaded data.
    ''' </summary>
    Public Function llenaListado() As Boolean

        Try
            lclsProveedoresListado.limpiarDatos()
            If Not grdListadoProveedores.DataSource Is Nothing Then
                grdListadoProveedores.DataSource.clear()
            End If
            lclsProveedoresListado.FillDataListado()
            configuraGrid()

        Catch ex As Exception
            Throw New Exception("Error al tratar de llenar el listado", ex)
        End Try

    End Function

    ''' <summary>
    ''' Printing is enabled only when the supplier list holds at least one row.
    ''' </summary>
    Public Function habilitarBtnImpresion() As Boolean
        Try
            'Devolvemos la condicional para el btn imprimir
            Return (Me.lclsProveedoresListado.prListadoDT.Rows.Count > 0)
        Catch ex As Exception
            Throw New Exception("Error al tratar de habilitar el boton impresion", ex)
        End Try
    End Function
#End Region
#End Region

End Class
