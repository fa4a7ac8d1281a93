' Records a cash withdrawal from the register. The amount and reason are checked first, and then
' Guardar runs inside one transaction: it takes a new folio, saves the movement with type "E",
' commits, and may print a ticket. The F9 button and the F9 key run the same checks before calling
' Guardar. The constructor builds the sales and folio helpers on the given connection, and then
' Nuevo clears the screen, as it also does after each save.
Imports Torvavan.TI.CalleRo
Imports System.Data.SqlClient

Public Class cajFrmRetirosCaja
    Inherits BelvoVio.cnfFrmBase

    ''' <summary>
    ''' Saves the cash movement and prints its ticket. It is built on the same connection object the
    ''' form receives.
    ''' </summary>
    Private lclsVentas As ModuloVentas.Ventas
    ''' <summary>
    ''' Generates the folio that identifies each movement.
    ''' </summary>
    Private lclsFolios As ModuloCatalogos.Folios

    ''' <summary>
    ''' Configuration is assigned before Nuevo runs. Any failure here is wrapped so the caller gets
    ''' one constructor error with the cause inside.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        Try
            InitializeComponent()
            lClsConfiguracionGeneral = cnf
            lClsBase = New ProyectoBase.ClaseBase(cn)
            lclsVentas = New ModuloVentas.Ventas(cn)
            lclsFolios = New ModuloCatalogos.Folios(cn)
            Nuevo()
        Catch ex As Exception
            Throw New Exception("Error en el constructor", ex)
        End Try
    End Sub

    Public Sub Guardar()
        Try
            ' The transaction opens before the folio is requested, so a failure in folio
            ' generation or in the save reaches the outer catch, which rolls it back.
            lcnConexion.BeginTran()
            Dim lstrFolioMovimiento = lclsFolios.GeneraFolio(ModuloCatalogos.ConfiguracionesEspeciales.Foliadores.movimientosCaja)
            Dim IdTipoMovimiento = "E"

            ' Only a True result from the save leads to a commit. The movement is stamped with the
            ' current time and the logged-in user's encrypted ID.
            If lclsVentas.GuardarMovimientosCaja(lstrFolioMovimiento, lClsConfiguracionGeneral.prCodigoSucursal, IdTipoMovimiento, lClsConfiguracionGeneral.prCodigoCaja, lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, Date.Now, txtObservaciones.Text, txtImporteAbonar.Value, False) = True Then
                lcnConexion.CommitTran()
                mostrarMensaje(Mensaje.operacionexitosa)

                ' Printing happens only after the commit. Errors raised while printing are handled
                ' here and not rethrown, so a failed ticket never undoes the saved movement.
                If lClsConfiguracionGeneral.prImprimirTicketVenta = True And lClsConfiguracionGeneral.prRutaImpresora.Trim <> "" Then
                    If lClsConfiguracionGeneral.existeImpresora = False Then
                        mostrarMensaje(Mensaje.impresoraNoDisponible)
                    Else
                        Try
                            lclsVentas.TicketIngresoRetiroCaja(lstrFolioMovimiento, lClsConfiguracionGeneral.prUsuarioLogueado.NombUsuario, txtImporteAbonar.Value, False, True, lClsConfiguracionGeneral)
                        Catch ex As Exception
                            ' A base exception message of "239" is shown as the
                            ' printer-unavailable message. Any other message is shown as it
                            ' stands, with an exclamation icon.
                            If ex.GetBaseException.Message = "239" Then
                                mostrarMensaje(Mensaje.impresoraNoDisponible)
                            Else
                                mostrarMensaje(ex.GetBaseException.Message, cnfFrmMensajes.tipoBotones.SinBotones, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                            End If
                        End Try
                    End If
                End If
            Else
                ' A False result is turned into an exception so the outer catch rolls the
                ' transaction back.
                Throw New Exception("No se pudo guardar el movimiento de caja")
            End If

            ' The form is reset only after a save has succeeded.
            Me.Nuevo()

        Catch ex As Exception
            lcnConexion.RollbackTran()
            Throw New Exception("Error al tratar de guardar", ex)
        End Try
    End Sub

    Public Sub Nuevo()
        Try
            Limpiar()
        Catch ex As Exception
            Throw New Exception("Error al tratar de inicializar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties both fields and puts focus on the amount, ready for the next entry.
    ''' </summary>
    Private Sub Limpiar()
        Try
            txtImporteAbonar.Value = ""
            txtObservaciones.Value = ""
            txtImporteAbonar.Focus()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar", ex)
        End Try
    End Sub

    Private Sub btnF9OK_Click(sender As Object, e As EventArgs) Handles btnF9OK.Click
        Try
            ' Text made only of spaces counts as empty. The amount is checked before the reason,
            ' so focus lands on the first missing field.
            If txtImporteAbonar.Text.Trim.Length = 0 Then
                mostrarMensaje(Mensaje.ingresoFaltaInformacion)
                txtImporteAbonar.Focus()
                Exit Sub
            End If

            If txtObservaciones.Text.Trim.Length = 0 Then
                mostrarMensaje(Mensaje.faltaRazonMovimiento)
                txtObservaciones.Focus()
                Exit Sub
            End If

            Guardar()

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form. F9 repeats the button's checks, so any change to validation must be
    ''' made in both handlers.
    ''' </summary>
    Private Sub cajFrmRetirosCaja_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then Me.Close()

            Select Case e.KeyCode
                Case Keys.F9
                    If txtImporteAbonar.Text.Trim.Length = 0 Then
                        mostrarMensaje(Mensaje.ingresoFaltaInformacion)
                        txtImporteAbonar.Focus()
                        Exit Sub
                    End If

                    If txtObservaciones.Text.Trim.Length = 0 Then
                        mostrarMensaje(Mensaje.faltaRazonMovimiento)
                        txtObservaciones.Focus()
                        Exit Sub
                    End If

                    Guardar()
            End Select

        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Focus is placed on the amount once the form becomes visible.
    ''' </summary>
    Private Sub cajFrmRetirosCaja_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            txtImporteAbonar.Focus()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Try
            Me.Close()
        Catch ex As Exception
            mostrarMensaje(ex)
        End Try
    End Sub


End Class
