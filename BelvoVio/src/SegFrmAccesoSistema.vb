''' <summary>
''' Login form: it checks a user name and password through the logged-in-user object held by the
''' general configuration and, on success, disposes itself and sets up the main MDI menu for that
''' user. IngresarSistema does the work, reached from the OK button or the F9 key. It opens either
''' the sales capture form or the general configuration form, decides whether the user counts as an
''' administrator, then walks the user's function rights to enable or disable menu buttons.
''' lValidaAcceso is the state shared with the closing handler: until a login succeeds, closing the
''' form, Cancel or Escape ends the whole application. The connection and configuration given to the
''' constructor must be in place before IngresarSistema runs, since it builds its helpers from them.
''' </summary>
Public Class segFrmAccesoSistema

#Region "Defines"

    Private lConexionBD As Torvavan.ConexionSQL.Conexion
    Private dt As New DataTable
    Private bUsuario As Boolean
    Private bPassword As Boolean
    Private bMensaje As Boolean
    ''' <summary>
    ''' Set to True only after Loguear succeeds. The closing handler reads it to tell a close after
    ''' login apart from an attempt to leave the form without logging in, which ends the
    ''' application.
    ''' </summary>
    Private lValidaAcceso As Boolean = False
#End Region

    ''' <summary>
    ''' Hands the connection to the base constructor and also keeps it, with the configuration, in
    ''' the fields IngresarSistema uses to log in and build its helpers. The close button and header
    ''' label are hidden, which leaves Cancel, Escape or closing the window as the ways out, and
    ''' each of them ends the application before a login.
    ''' </summary>
    Public Sub New(ByVal cn As Torvavan.ConexionSQL.Conexion, ByVal cnf As ModuloCatalogos.ConfiguracionGeneral)
        MyBase.New(cn)
        Me.InitializeComponent()
        Me.lcnConexion = cn
        Me.lClsConfiguracionGeneral = cnf

        Me.btnCerrar.Visible = False
        Me.lblEncabezadoForma.Visible = False

    End Sub
    ''' <summary>
    ''' Ends the whole application, not only this form; the closing handler then lets this form
    ''' close because the reason is ApplicationExitCall.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        System.Windows.Forms.Application.Exit()

    End Sub


    Private Sub segFrmAccesoSistema_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' The size is reset to 880 by 575 every time the form is activated, so the form
            ' returns to that size whenever the user comes back to it.
            Me.Width = 880
            Me.Height = 575

            Dim lcr As New ProyectoBase.clsResizeForm()
        Catch ex As Exception
            Throw New Exception(ex.ToString)
        End Try
    End Sub

    Private Sub segFrmAccesoSistema_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing this form without a successful login ends the application. Nothing else can
            ' be reached without a logged-in user. Application.Exit closes this form itself, directly
            ' or through the menu that holds it: those closings do not call it again, and the one
            ' that called it stops so it does not finish on a form Exit already closed.
            If Me.lValidaAcceso = False AndAlso e.CloseReason <> CloseReason.ApplicationExitCall AndAlso e.CloseReason <> CloseReason.MdiFormClosing Then
                e.Cancel = True
                System.Windows.Forms.Application.Exit()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' F9 runs the same login path as the OK button, passing these key arguments as its EventArgs;
    ''' Escape ends the application just as Cancel does.
    ''' </summary>
    Private Sub segFrmAccesoSistema_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.F9 Then
                Call btnF9OK_Click(btnF9OK, e)
            End If
            If e.KeyCode = Keys.Escape Then
                System.Windows.Forms.Application.Exit()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub segFrmAccesoSistema_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim lcr As New ProyectoBase.clsResizeForm()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub segFrmAccesoSistema_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            ' Both boxes are emptied when the form is first displayed, so the login starts with
            ' blank fields.
            Me.txtUsuario.Value = ""
            Me.txtContrasena.Value = ""
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtContrasena_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtContrasena.GotFocus
        Try
            ' Selecting all on focus lets a retyped password replace the old one instead of adding
            ' to it.
            Me.txtContrasena.SelectAll()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtContraseña_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContrasena.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtUsuario_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUsuario.GotFocus
        Try
            ' The user box gets the same select-all behaviour, so after a failed login, when focus
            ' comes back here, the name can be typed over the old one.
            Me.txtUsuario.SelectAll()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub btnF9OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnF9OK.Click
        ' Any exception from IngresarSistema, including the wrapped one it throws, is shown to
        ' the user here.
        Try
            Call IngresarSistema()
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Logs in through Loguear, then in a fixed order opens the first form, works out administrator
    ''' status, applies the rights rows to mdiFrmMenu and the options form, and finally applies the
    ''' overrides that follow the rights loop.
    ''' </summary>
    Private Function IngresarSistema() As Boolean
        Try
            Dim dsAccesos As New Torvavan.TI.CalleRo.UsuarioRolDS
            Dim dtAsignados As Torvavan.TI.CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable
            Dim frm As Object = Nothing
            Dim clsUsuRoles As New ModuloCatalogos.UsuariosRoles(Me.lcnConexion)
            Dim clsUsuLogueado As New Torvavan.TI.CalleRo.UsuarioLogueado(Me.lcnConexion, Me.LLAVECifrar)
            dtAsignados = New Torvavan.TI.CalleRo.UsuarioRolDS.UsuariosAsignadosDecifradosDataTable

            ' Either box being empty after trimming stops the login and shows the CAMPOS_VACIOS
            ' message. Only the empty user case moves focus to the user box.
            If Me.txtUsuario.Value.Trim.Length = 0 Then
                Me.mostrarMensaje(mensajes.CAMPOS_VACIOS)
                Me.txtUsuario.Focus()
                Exit Function
            ElseIf Me.txtContrasena.Value.Trim.Length = 0 Then
                Me.mostrarMensaje(mensajes.CAMPOS_VACIOS)
                Exit Function
            ElseIf Me.lClsConfiguracionGeneral.prUsuarioLogueado.Loguear(Me.txtUsuario.Value.Trim, Me.txtContrasena.Value.Trim, pcIDAplicacion) = True Then
                Me.lClsConfiguracionGeneral.prUsuarioLogueado.UsuarioLogueado = True
                ' Set before Dispose so that, should the closing handler run while the form is
                ' disposed, it lets the form go instead of ending the application. The rest of the
                ' method goes on using this object's fields after Dispose.
                lValidaAcceso = True
                Me.Dispose()
                Dim frmNuevo As Form = Nothing
                Dim obj As New Instanciador
                Dim Existe As Boolean
                ' HayDatos picks the first form. With data, the sales capture form opens in
                ' mdiFrmMenu and the menu is enabled and built. Without it, only the general
                ' configuration form opens. Existe records which branch ran, for the
                ' OpcionesGenerales rights below.
                If Me.lClsConfiguracionGeneral.HayDatos() = True Then
                    Existe = True
                    obj.Instanciar(frmNuevo, "cajFrmCapturaVentas", New Object() {lcnConexion, Me.lClsConfiguracionGeneral}, mdiFrmMenu)
                    mdiFrmMenu.rbtMenu.Enabled = True
                    mdiFrmMenu.ConstruirMenu()
                    mdiFrmMenu.gPuedeRealizarRespaldo = True
                Else
                    Existe = False

                    frmNuevo = Nothing
                    obj.Instanciar(frmNuevo, "cnfFrmConfiguracionGeneral", New Object() {lcnConexion, Me.lClsConfiguracionGeneral}, mdiFrmMenu)
                End If

                Dim AdminSwit As Boolean
                ' User ID 1 is treated as administrator outright. Any other user counts as one
                ' only if a row of its assignments has chk True and an IDUsuarioCifrado equal to
                ' lIDRolAdministradoresCifrado; with no such row AdminSwit stays False.
                If Me.lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuario = 1 Then
                    AdminSwit = True
                Else
                    clsUsuRoles.TraeUsuariosAsignados(Me.lClsConfiguracionGeneral.prUsuarioLogueado.IDUsuarioCifrado, dtAsignados)
                    For i As Integer = 0 To dtAsignados.Rows.Count - 1
                        If dtAsignados(i).chk = True And (dtAsignados(i).IDUsuarioCifrado = Me.lIDRolAdministradoresCifrado) Then
                            AdminSwit = True
                            Exit For
                        End If
                    Next
                End If

                ' Each AccesosFunciones row of the returned set pairs a module ID and a function
                ' ID with a Derecho value, and the loop below applies them one by one.
                dsAccesos = Me.lClsConfiguracionGeneral.prUsuarioLogueado.Derechos(True, pcIDAplicacion)

                ' Leaves frm on the open form named cnfFrmOpcionesGenerales. If none has that
                ' name, the loop ends with frm on the last open form, or Nothing when no form is
                ' open, so its type is tested after the rights loop.
                For Each frm In Application.OpenForms
                    If frm.Name = "cnfFrmOpcionesGenerales" Then
                        Exit For
                    End If
                Next
                Dim moduloActual As Modulo
                ' Menu buttons keep whatever state mdiFrmMenu gave them unless a row changes them.
                ' For these menu modules a Derecho of 0 disables a button and any other value
                ' leaves it alone. Example: IDModulo 3, IDFuncion 2, Derecho 0 maps to Compras and
                ' disables btnCompra. Unknown module or function IDs match no Case and change
                ' nothing.
                For i As Integer = 0 To dsAccesos.AccesosFunciones.Rows.Count - 1
                    Dim dr As Torvavan.TI.CalleRo.UsuarioRolDS.AccesosFuncionesRow = dsAccesos.AccesosFunciones(i)
                    moduloActual = CType(dr.IDModulo, Modulo)
                    Select Case moduloActual
                        Case Modulo.Caja
                            Select Case dr.IDFuncion
                                Case 1
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnCapturaVentas.Enabled = False
                                    End If
                                Case 2
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnDevolucionVenta.Enabled = False
                                    End If
                                Case 3
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnReporteVentas.Enabled = False
                                    End If
                                Case 4
                                    If dr.Derecho = 0 Then
                                        ' The daily summary is handled differently: with no right
                                        ' it is still enabled when prUsuarioOperativoResumenDiario
                                        ' is True.
                                        If Me.lClsConfiguracionGeneral.prUsuarioOperativoResumenDiario = True Then
                                            mdiFrmMenu.btnResumenDiario.Enabled = True
                                        Else
                                            mdiFrmMenu.btnResumenDiario.Enabled = False
                                        End If
                                    End If
                            End Select
                        Case Modulo.Inventarios
                            Select Case dr.IDFuncion
                                Case 1
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnInventarioIndividual.Enabled = False
                                    End If
                                Case 2
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnTomaInventario.Enabled = False
                                    End If
                                Case 3
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnAjustesInventario.Enabled = False
                                    End If
                                Case 4
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnReporteMovimientos.Enabled = False
                                    End If
                            End Select
                        Case Modulo.Compras
                            Select Case dr.IDFuncion
                                Case 1
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnPedidoSugerido.Enabled = False
                                    End If
                                Case 2
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnCompra.Enabled = False
                                    End If
                                Case 3
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnDevolucionCompra.Enabled = False
                                    End If
                                Case 4
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnReporteCompras.Enabled = False
                                    End If
                            End Select
                        Case Modulo.Catálogos
                            Select Case dr.IDFuncion
                                Case 1
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnABCProductos.Enabled = False
                                    End If
                                Case 2
                                    If dr.Derecho = 0 Then
                                        ' As with the daily summary, a missing right for the
                                        ' clients button is overridden when
                                        ' prUsuarioOperativoRecibirAbonos is True.
                                        If Me.lClsConfiguracionGeneral.prUsuarioOperativoRecibirAbonos = True Then
                                            mdiFrmMenu.btnABCClientes.Enabled = True
                                        Else
                                            mdiFrmMenu.btnABCClientes.Enabled = False
                                        End If

                                    End If
                                Case 3
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnABCProveedores.Enabled = False
                                    End If
                            End Select

                        Case Modulo.Configuraciones
                            Select Case dr.IDFuncion
                                Case 1
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnUsuarios.Enabled = False
                                    End If
                                Case 2
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnCambioContraseña.Enabled = False
                                    End If
                                Case 3
                                    If dr.Derecho = 0 Then
                                        mdiFrmMenu.btnConfiguracionGeneral.Enabled = False
                                    End If
                            End Select

                        Case Modulo.OpcionesGenerales
                            ' Rights here work the other way: a Derecho of 1 enables a button on
                            ' cnfFrmOpcionesGenerales, and any other value leaves it as it was.
                            ' They are applied only when the sales branch ran, and each cast
                            ' expects frm to be that form.
                            If Existe = True Then
                                Select Case dr.IDFuncion

                                    Case 1
                                        If dr.Derecho = 1 Then
                                            CType(frm, cnfFrmOpcionesGenerales).btnTiempoAire.Enabled = True
                                        End If

                                    Case 2
                                        If dr.Derecho = 1 Then
                                            CType(frm, cnfFrmOpcionesGenerales).btnPagoServiciosElectronicos.Enabled = True
                                        End If

                                    Case 3
                                        If dr.Derecho = 1 Then
                                            CType(frm, cnfFrmOpcionesGenerales).btnIngresosCaja.Enabled = True
                                        End If

                                    Case 4
                                        If dr.Derecho = 1 Then
                                            CType(frm, cnfFrmOpcionesGenerales).btnRetirosCaja.Enabled = True
                                        End If

                                    Case 5
                                        If dr.Derecho = 1 Then
                                            CType(frm, cnfFrmOpcionesGenerales).btnRemesas.Enabled = True
                                        End If

                                    Case 6
                                        If dr.Derecho = 1 Then
                                            CType(frm, cnfFrmOpcionesGenerales).btnConsultaMovtos.Enabled = True
                                        End If

                                    Case 7
                                        If dr.Derecho = 1 Then
                                            CType(frm, cnfFrmOpcionesGenerales).btnConsultaSaldosClientes.Enabled = True
                                        Else
                                            ' Without the right, the client balances button is
                                            ' still enabled when prUsuarioOperativoRecibirAbonos
                                            ' is True, matching the clients button above.
                                            If Me.lClsConfiguracionGeneral.prUsuarioOperativoRecibirAbonos = True Then
                                                CType(frm, cnfFrmOpcionesGenerales).btnConsultaSaldosClientes.Enabled = True
                                            End If

                                        End If

                                    Case 8
                                        If dr.Derecho = 1 Then
                                            CType(frm, cnfFrmOpcionesGenerales).btnConsultaSaldosProveedores.Enabled = True
                                        End If

                                    Case 9
                                        If dr.Derecho = 1 Then
                                            CType(frm, cnfFrmOpcionesGenerales).btnVademecum.Enabled = True
                                        End If

                                End Select
                            End If

                        ' Seguridad rows are read but change no button.
                        Case Modulo.Seguridad
                    End Select
                    dr = Nothing
                Next
                ' After the rights are applied, btnRemesas is enabled whenever the options form
                ' was found, whatever its Derecho, and btnFacturacion is always enabled.
                If TypeOf frm Is cnfFrmOpcionesGenerales Then
                    CType(frm, cnfFrmOpcionesGenerales).btnRemesas.Enabled = True
                End If
                mdiFrmMenu.btnFacturacion.Enabled = True
                ' This runs after the loop, so AdminSwit overrides the right for Inventarios
                ' function 1. An administrator gets btnInventarioIndividual even with Derecho 0,
                ' and any other user loses it even with the right.
                If AdminSwit = True Then
                    mdiFrmMenu.btnInventarioIndividual.Enabled = True
                Else
                    mdiFrmMenu.btnInventarioIndividual.Enabled = False
                End If
            End If
            ' Reached after Loguear returns False, so focus goes back to the user box, which
            ' selects its text, for another try. The empty-field branches exit before this line.
            txtUsuario.Focus()
        Catch ex As Exception
            ' The caught exception is kept as InnerException, so the ToString shown by
            ' btnF9OK_Click includes both messages and stack traces.
            Throw New Exception("Error al tratar de ingresar al sistema", ex)
        End Try

    End Function


    ''' <summary>
    ''' Values run from 1 to 7 in order, matching the IDModulo numbers cast in IngresarSistema. An
    ''' ID outside that range casts without error but matches no Case.
    ''' </summary>
    Private Enum Modulo
        Caja = 1
        Inventarios
        Compras
        Catálogos
        Configuraciones
        OpcionesGenerales
        Seguridad
    End Enum
End Class
