' Records a cash deposit ("I" movement) for the configured branch and till, using the amount and
' reason typed on the form. Both the OK button and F9 validate that the two fields are filled,
' then call Guardar. Guardar opens a transaction on the shared connection, takes a folio, saves
' the movement, commits, and may print a ticket. It then resets the form through Nuevo. Errors
' from Guardar come back wrapped and are shown by the event handlers.
Imports ModuloCatalogos.ConfiguracionesEspeciales
Public Class cajFrmIngresosCaja

    ''' <summary>
    ''' Both helpers are built on the same connection the base form receives, so their work goes
    ''' through the transaction that Guardar opens.
    ''' </summary>
    Dim lclsVentas As ModuloVentas.Ventas
    Dim lclsFolios As ModuloCatalogos.Folios

    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        Try


            InitializeComponent()

            Me.lClsConfiguracionGeneral = cnf
            Me.lClsBase = New ProyectoBase.ClaseBase(cn)

            ' These are created before Nuevo runs, so they exist before the form is first cleared.
            Me.lclsVentas = New ModuloVentas.Ventas(cn)
            Me.lclsFolios = New ModuloCatalogos.Folios(cn)

            'Manda a limpiar los controles de la pantalla
            Me.Nuevo()
        Catch ex As Exception
            Throw New Exception("Error en el constructor", ex)
        End Try
    End Sub

    Public Sub Guardar()
        Try
            Me.lcnConexion.BeginTran()

            Dim llngNumeroFolio As String
            ' The same folio is used to save the movement and to print its ticket.
            llngNumeroFolio = lclsFolios.GeneraFolio(Foliadores.MovimientosCaja)

            ' "I" is the movement type passed for this deposit form.
            Dim lstrTipoMov As String = "I"
            Dim ldtmFecha As DateTime
            ldtmFecha = Date.Now

            ' A False return is treated like an exception: the code below throws, and the outer
            ' catch rolls the transaction back.
            If lclsVentas.GuardarMovimientosCaja(llngNumeroFolio, Me.lClsConfiguracionGeneral.prCodigoSucursal, lstrTipoMov, Me.lClsConfiguracionGeneral.prCodigoCaja, _
                                                 Me.lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, ldtmFecha, txtObservaciones.Text, CType(txtImporteAbonar.Value, Double), False) Then

                Me.lcnConexion.CommitTran()
                Me.mostrarMensaje(73)

                ' Printing only runs when ticket printing is enabled and the printer path is not
                ' blank. For example, a path of "   " trims to "" and skips printing.
                If Me.lClsConfiguracionGeneral.prImprimirTicketVenta And Not Me.lClsConfiguracionGeneral.prRutaImpresora.Trim = "" Then
                    'Si se tiene activa la configuracion de imprimir ticket para la venta
                    'Imprime el ticket de venta al momento de guardar la venta
                    'Veo si existe la impresora
                    If Not Me.lClsConfiguracionGeneral.existeImpresora Then
                        Me.mostrarMensaje(Mensaje.impresoraNoDisponible)
                    Else
                        ' Print failures are caught here so they never reach the outer catch,
                        ' which would otherwise roll back and report a save that already
                        ' committed.
                        Try
                            lclsVentas.TicketIngresoRetiroCaja(llngNumeroFolio, Me.lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario, Me.txtImporteAbonar.Value, False, True, Me.lClsConfiguracionGeneral)
                        Catch ex As Exception
                            ' A base exception message of exactly "239" is shown as the
                            ' printer-unavailable message. Any other message is shown as it is.
                            If ex.GetBaseException().Message = "239" Then
                                Me.mostrarMensaje(Mensaje.impresoraNoDisponible)
                            Else
                                Me.mostrarMensaje(ex.GetBaseException().Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            End If
                        End Try
                    End If
                End If
            Else
                Throw New Exception("No se pudo guardar el movimiento de caja")
            End If

            ' Clears the form only after a successful save, ready for the next deposit.
            Me.Nuevo()
        Catch ex As Exception
            ' Any failure, including a failed save or a bad amount conversion, undoes the
            ' transaction. The exception is then rethrown for the caller's handler to show.
            Me.lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar", ex)
        End Try
    End Sub

    Public Sub Nuevo()
        Try

            Me.Limpiar()


        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks both fields and puts focus back on the amount, so the next entry starts there.
    ''' </summary>
    Private Sub Limpiar()
        Try

            Me.txtImporteAbonar.Value = ""
            Me.txtObservaciones.Value = ""
            Me.txtImporteAbonar.Focus()

        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar", ex)
        End Try
    End Sub

    Private Sub btnF9OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF9OK.Click
        Try
            ' The same two checks appear in the F9 key handler, so any change to validation must
            ' be made in both places.
            If txtImporteAbonar.Text.Trim.Length = 0 Then
                Me.mostrarMensaje(Mensaje.ingresoFaltaInformacion)
                Me.txtImporteAbonar.Focus()
                Exit Sub
            End If
            If Me.txtObservaciones.Text.Trim.Length = 0 Then
                Me.mostrarMensaje(Mensaje.faltaRazonMovimiento)
                Me.txtObservaciones.Focus()
                Exit Sub
            End If
            Me.Guardar()

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cajFrmIngresosCaja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' After Escape closes the form, the Select below still runs, but only F9 matches it.
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If

            Select Case e.KeyCode
                Case Keys.F9
                    If txtImporteAbonar.Text.Trim.Length = 0 Then
                        Me.mostrarMensaje(Mensaje.ingresoFaltaInformacion)
                        Me.txtImporteAbonar.Focus()
                        Exit Sub
                    End If
                    If Me.txtObservaciones.Text.Trim.Length = 0 Then
                        Me.mostrarMensaje(Mensaje.faltaRazonMovimiento)
                        Me.txtObservaciones.Focus()
                        Exit Sub
                    End If
                    Me.Guardar()
            End Select

        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub cajFrmIngresosCaja_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            Me.txtImporteAbonar.Focus()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Try
            Me.Close()
        Catch ex As Exception
            Me.mostrarMensaje(ex)
        End Try
    End Sub
End Class
