' Connects the main MDI menu to its SQL Server database and handles the menu's ribbon buttons,
' closing, and background backup. The connection string comes either from the license server
' (client mode) or from the machine registry. If it is missing or fails, the user is offered a
' connection wizard, or the program ends. Windows services are stopped around the wizard and
' "Servicio BelvoVio" is restarted afterwards. Each ribbon button opens a child form by name
' through lCreaInstancia, passing the shared lcnConexion and lClsConfiguracionGeneral. On close,
' an automatic backup may run and the license server is told to close.
Imports Torvavan.Licenciamiento
Imports Torvavan.ConexionSQL
Imports System.Data.SqlClient
Imports Torvavan.TI.CalleRo
Imports System.ServiceProcess
Imports System.Net
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Management
Imports System.Runtime.InteropServices

Partial Public Class mdiFrmMenu
    Inherits System.Windows.Forms.Form

#Region "Actualiza"
    ''' <summary>
    ''' Probes the URL in the BelvoVio_PruebaConexion setting with one request. Any exception from
    ''' GetResponse, such as a timeout, a name lookup failure or an HTTP error status, gives False.
    ''' The Uri is built before the Try, so a malformed setting throws to the caller instead of
    ''' returning False.
    ''' </summary>
    Private Function HayConexion() As Boolean
        Dim myResponse As WebResponse
        Dim myrequest As WebRequest
        ' Se crea un Uri el cual contiene la cadena a verificar  
        Dim myUri As New System.Uri(My.MySettings.Default.BelvoVio_PruebaConexion)
        myrequest = WebRequest.Create(myUri)
        Try
            myResponse = myrequest.GetResponse()
            ' Closing the response releases the underlying connection; only its success matters,
            ' the body is never read.
            myResponse.Close()
            myrequest = Nothing
            Return True   'HAY CONEXION
        Catch ex As Exception
            Return False  'NO HAY CONEXION
        End Try
    End Function
    ''' <summary>
    ''' Errors here are swallowed and e.Cancel is never set, so a failed backup or license call
    ''' never keeps the window open.
    ''' </summary>
    Private Sub mdiFrmMenu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The backup runs only when the configuration enables it and gPuedeRealizarRespaldo is
            ' True.
            If (lClsConfiguracionGeneral.prRespaldarAutomaticamente And gPuedeRealizarRespaldo = True) Then
                Panel1.Visible = True
                ' Forces a repaint so Panel1 is visible before the blocking Respaldo call takes
                ' the UI thread.
                Me.Refresh()
                If lClsConfiguracionGeneral.Respaldo(lcnConexion, lcnConexion.Conection.DataSource, lcnConexion.Conection.Database, lClsConfiguracionGeneral.prRutaRespaldo) = True Then
                    lblRespaldo.Text = "Respaldo realizado exitosamente"
                    Me.Refresh()
                End If
            End If
            ' Any other close reason, such as WindowsShutDown or FormOwnerClosing, leaves
            ' cerradoActualizacion unchanged.
            If e.CloseReason = CloseReason.ApplicationExitCall Or e.CloseReason = CloseReason.TaskManagerClosing Or e.CloseReason = CloseReason.UserClosing Or e.CloseReason = CloseReason.MdiFormClosing Then
                cerradoActualizacion = False
            End If
            ' Reached after the backup step whether it succeeded or not, unless something earlier
            ' threw.
            ServidorLicencia.Cerrar()
          

        Catch ex As Exception

        End Try
    End Sub
#End Region
  
    Private Sub mdiFrmMenu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub


   


    ''' <summary>
    ''' Every form-opening handler follows this pattern: clear lformaGeneral, then ask
    ''' lCreaInstancia to create the form named by the string, with the shared connection and
    ''' configuration as arguments and this MDI form as the parent.
    ''' </summary>
    Private Sub btnABCProductos_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnABCProductos.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "catFrmABCdeProductos", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    Private Sub btnCapturaVentas_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnCapturaVentas.Click
        ' Unlike the other handlers, lformaGeneral is not cleared first, so its current reference
        ' is what gets passed to Instanciar.
        lCreaInstancia.Instanciar(lformaGeneral, "cajFrmCapturaVentas", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    Private Sub btnABCClientes_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnABCClientes.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "catFrmABCdeClientes", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    Private Sub btnABCProveedores_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnABCProveedores.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "catFrmABCdeProveedores", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub


    Private Sub btnTomaInventario_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnTomaInventario.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "invFrmTomaInventario", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    Private Sub btnInventarioIndividual_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnInventarioIndividual.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "invFrmInventarioIndividual", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    Private Sub timMensajes_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timMensajes.Tick
        ' Disabling first makes the timer fire only once per enabling, hiding the backup message a
        ' single time.
        timMensajes.Enabled = False
        lblRespaldo.Visible = False
    End Sub

    Private Sub btnDevolucionVenta_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnDevolucionVenta.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "cajFrmCapturaDevoluciones", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    Private Sub btnResumenDiario_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnResumenDiario.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "cajFrmResumenDiario", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    Private Sub btnPedidoSugerido_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnPedidoSugerido.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "comFrmPedidoSugerido", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    Private Sub btnAjustesInventario_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnAjustesInventario.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "invFrmAjustes", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    Private Sub btnCompra_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnCompra.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "comFrmCompras", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub


    ''' <summary>
    ''' Sets lcnConexion at startup or ends the process with End. Client mode asks the license
    ''' server for the string. Server mode reads the registry and can fall back to the connection
    ''' wizard. Client mode never shows the wizard.
    ''' </summary>
    Private Sub ObtenerConexionBDRegistroWindows()
        Try
            Dim cnfrm As cnfFrmConexionBD
            Dim resultado As Windows.Forms.DialogResult
            Dim cadenaConexion As String
            If esCliente = True Then
                ' The request is answered elsewhere; after a fixed three-second wait, whatever
                ' conexionCadena holds is used. If it is still Nothing, reading Length throws and
                ' the general Catch below ends the program.
                ServidorLicencia.SolicitarCadenaConexion()
                Threading.Thread.Sleep(3000)
                cadenaConexion = conexionCadena
            Else
                cadenaConexion = obtenerCadenaConexion()
            End If

            If cadenaConexion.Length > 0 Then
                Try
                    ' Example: "Integrated Security=SSPI; Data Source = srv; ...; Packet Size =
                    ' 4096" becomes "...; Packet Size = 4096; timeout=50".
                    cadenaConexion = cadenaConexion + "; timeout=50"
                    lcnConexion = New Torvavan.ConexionSQL.Conexion(cadenaConexion)
                    ' Exit Sub still runs the Finally block, so the BelvoVio service start
                    ' is attempted on success as well.
                    Exit Sub
                Catch ex As Exception
                    ' The inner Catch takes every failure from building the connection, so the
                    ' outer Catch blocks are reached only from other steps, such as the wizard or
                    ' the service calls.
                    If esCliente = False Then
                        MessageBox.Show(ex.Message, Solucion, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If cnfFrmBase.mostrarMensaje("No es posible establecer conexión al Servidor SQL Server. ¿Desea ejecutar el Asistente de Conexión?", cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta) = Windows.Forms.DialogResult.Yes Then
                            ' Both services are stopped before the wizard runs. The Finally block
                            ' restarts only "Servicio BelvoVio", so "ServicioLicencias"
                            ' stays in whatever state the stop left it.
                            iniciarDetenerServicioWindows("Servicio BelvoVio", mdiFrmMenu.uTipoAccionServicio.Detener)
                            iniciarDetenerServicioWindows("ServicioLicencias", mdiFrmMenu.uTipoAccionServicio.Detener)
                            ' On OK, the wizard's own connection object replaces lcnConexion. Any
                            ' other result ends the program.
                            cnfrm = New cnfFrmConexionBD
                            resultado = cnfrm.ShowDialog()
                            If resultado = Windows.Forms.DialogResult.OK Then
                                lcnConexion = cnfrm.prConexion
                            Else
                                cnfFrmBase.mostrarMensaje("No se pudo establecer la conexión al servidor y base de datos.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                                End
                            End If
                        Else
                            End
                        End If
                    Else
                        cnfFrmBase.mostrarMensaje("No se pudo establecer la conexión al servidor y base de datos.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End
                    End If
                End Try
            Else
                ' An empty string here means the registry key or values are missing or incomplete.
                ' Server mode goes straight to the wizard without asking first.
                If esCliente = False Then
                    iniciarDetenerServicioWindows("Servicio BelvoVio", mdiFrmMenu.uTipoAccionServicio.Detener)
                    iniciarDetenerServicioWindows("ServicioLicencias", mdiFrmMenu.uTipoAccionServicio.Detener)
                    cnfrm = New cnfFrmConexionBD
                    resultado = cnfrm.ShowDialog()
                    If resultado = Windows.Forms.DialogResult.OK Then
                        lcnConexion = cnfrm.prConexion
                    Else
                        cnfFrmBase.mostrarMensaje("No se pudo establecer la conexión al servidor y base de datos.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                        End
                    End If
                Else
                    cnfFrmBase.mostrarMensaje("No se pudo establecer la conexión al servidor y base de datos.", cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
                    End
                End If
            End If

        Catch ex As SqlException
            ' A SqlException raised outside the inner Try, for example inside the wizard, ends the
            ' program after its message is shown.
            cnfFrmBase.mostrarMensaje(ex.Message, cnfFrmMensajes.tipoBotones.OK, cnfFrmMensajes.tipoIcono.tipoExclamacion)
            End
        Catch ex As Exception
            MessageBox.Show("No se pudo establecer la conexión al servidor y base de datos. ''ObtenerConexionBD''. " + ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End
        Finally
            ' Attempts the service start on every path that reaches Finally, including the
            ' successful Exit Sub.
            iniciarDetenerServicioWindows("Servicio BelvoVio", mdiFrmMenu.uTipoAccionServicio.Iniciar)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a connection string from HKLM values. It returns "" when server or database is empty,
    ''' when SQL authentication lacks a user or password, or when any read throws.
    ''' </summary>
    Private Function obtenerCadenaConexion() As String
        Try
            Dim servidor As String = ""
            Dim baseDatos As String = ""
            Dim conWindows As Boolean = True
            Dim usuario As String = ""
            Dim contraseña As String = ""

            Dim tmp As String
            Dim regkey As Microsoft.Win32.RegistryKey
            regkey = Microsoft.Win32.Registry.LocalMachine

            ' A pointer size of 8 means a 64-bit process, which must read the Wow6432Node copy to
            ' see the values written in the 32-bit registry view.
            If System.IntPtr.Size = 8 Then
                regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio\ConexionSQL", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
            Else
                regkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio\ConexionSQL", Microsoft.Win32.RegistryKeyPermissionCheck.ReadSubTree)
            End If

            ' If the key does not exist, OpenSubKey returns Nothing and this call throws; the
            ' Catch turns that into "".
            servidor = regkey.GetValue("servidorSQL", "").ToString
            baseDatos = regkey.GetValue("baseDatos", "").ToString
            ' When the value is absent, the default True selects Windows authentication.
            conWindows = CBool(regkey.GetValue("autenticacionWindows", True).ToString)
            usuario = regkey.GetValue("usuarioSQL", "").ToString
            contraseña = regkey.GetValue("contraseñaSQL", "").ToString

            If servidor <> "" And baseDatos <> "" Then
                If conWindows = False Then
                    If usuario <> "" And contraseña <> "" Then
                        ' Example: servidor "srv", baseDatos "db", usuario "u", contraseña "p"
                        ' gives "Data Source = srv;Initial Catalog = db;  User Id =  u; Password =
                        ' p; Application Name = BelvoVio; Packet Size = 4096".
                        obtenerCadenaConexion = "Data Source = " & servidor & ";Initial Catalog = " & baseDatos & ";  User Id =  " & usuario & "; Password =  " & contraseña & "; Application Name = BelvoVio; Packet Size = 4096"
                    Else
                        obtenerCadenaConexion = ""
                    End If
                Else
                    obtenerCadenaConexion = "Integrated Security=SSPI; Data Source = " & servidor & "; Initial Catalog = " & baseDatos & "; Application Name = BelvoVio; Packet Size = 4096"
                End If

            Else
                Return ""
            End If
        Catch ex As Exception
            obtenerCadenaConexion = ""
        End Try

    End Function


    '<summary>
    'Inicia o detiene un servicio de Microsoft Windows
    '</summary>
    '<param name="nombreServicio">Nombre del servicio de Windows que se desea iniciar/detener</param>
    '<param name="accion">Acción a realizar con el servicio</param>
    '<returns>True - éxito, False - no exitoso</returns>
    Private Function iniciarDetenerServicioWindows(ByVal nombreServicio As String, ByVal accion As mdiFrmMenu.uTipoAccionServicio) As Boolean
        Try
            ' Looks the service up among all installed services by ServiceName, the short service
            ' name rather than the display name.
            Dim servicios() As System.ServiceProcess.ServiceController = System.ServiceProcess.ServiceController.GetServices()
            Dim i As Integer
            For i = 0 To servicios.Length - 1
                If servicios(i).ServiceName = nombreServicio Then
                    ' Returns True only when a command was issued. A service already in the
                    ' requested state falls out of the Select and the loop goes on, so the result
                    ' is False, the same as for an unknown name.
                    Select Case accion
                        Case mdiFrmMenu.uTipoAccionServicio.Iniciar
                            If servicios(i).Status <> ServiceProcess.ServiceControllerStatus.Running Then
                                ' Start, Stop and Pause return without waiting for the service to
                                ' reach the new state.
                                servicios(i).Start()
                                Return True
                            End If
                        Case mdiFrmMenu.uTipoAccionServicio.Detener
                            If servicios(i).Status <> ServiceProcess.ServiceControllerStatus.Stopped Then
                                servicios(i).Stop()
                                Return True
                            End If
                        Case mdiFrmMenu.uTipoAccionServicio.Pausar
                            If servicios(i).Status <> ServiceProcess.ServiceControllerStatus.Paused Then
                                servicios(i).Pause()
                                Return True
                            End If
                        Case mdiFrmMenu.uTipoAccionServicio.Reiniciar
                            ' Restarting acts only on a Running service. Start is issued right
                            ' after Stop, with no wait for the Stopped state.
                            If servicios(i).Status = ServiceProcess.ServiceControllerStatus.Running Then
                                servicios(i).Stop()
                                servicios(i).Start()
                                Return True
                            End If
                    End Select
                End If
            Next
            Return False
        Catch ex As Exception
            ' A Win32Exception inside, such as access denied, is swallowed, and the function
            ' returns its default False, as without a service manager (Mono outside Windows does not
            ' implement it). Any other error is rethrown wrapped.
            If TypeOf ex Is NotImplementedException OrElse ex.InnerException.GetType.Name = "Win32Exception" Then
                'le devolvemos false para evitarnos el error, el accesso denegado
            Else
                ' The original exception is kept as the inner exception, so callers such as
                ' ObtenerConexionBDRegistroWindows see this wrapper first.
                Throw New Exception("Error al tratar de iniciar/detener un servicio de Windows", ex)
            End If
        End Try
    End Function


    ''' <summary>
    ''' Installs a service executable through the .NET 2.0 InstallUtil. A service already present
    ''' under that name counts as success without running anything.
    ''' </summary>
    Private Function instalarServicioWindows(ByVal nombreServicio As String, ByVal rutaEjecutable As String) As Boolean
        Try
            Dim rutaInstalador As String
            Dim servicios() As System.ServiceProcess.ServiceController = System.ServiceProcess.ServiceController.GetServices()


            

            'Verificamos si no esta ya instalado
            For i = 0 To servicios.Length - 1
                If servicios(i).ServiceName = nombreServicio Then
                    'Ya esta instalado
                    Return True
                End If
            Next


            'Buscamos el ejecutable del instalador de .NET, Generalmente esta en C:\Windows\Microsoft.NET\Framework\[VersionDeNET]\
            rutaInstalador = System.IO.Directory.GetParent(Environment.GetFolderPath(Environment.SpecialFolder.System)).FullName + "\Microsoft.NET\Framework\v2.0.50727\InstallUtil.exe"

            ' Quoting keeps paths that contain spaces as a single argument for InstallUtil.
            rutaEjecutable = """" + rutaEjecutable + """"
            rutaInstalador = """" + rutaInstalador + """"
            'Ejecutamos la instalacion
            System.Diagnostics.Process.Start(rutaInstalador, rutaEjecutable)

            ' Process.Start does not wait for InstallUtil to finish, so True means the installer
            ' was launched, not that installation succeeded. A missing installer file makes Start
            ' throw, which gives False.
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function


    Private Function cambiaInicioSQL() As Boolean
        Try

        Catch ex As Exception

        End Try
    End Function


   

    Private Sub btnDevolucionCompra_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnDevolucionCompra.Click
        lformaGeneral = Nothing
        lCreaInstancia.Instanciar(lformaGeneral, "comFrmComprasDevoluciones", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
    End Sub

    ''' <summary>
    ''' The empty Catch discards any error from Instanciar, so a form that fails to open shows no
    ''' message; the following report and settings handlers do the same.
    ''' </summary>
    Private Sub btnReporteMovimientos_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnReporteMovimientos.Click
        Try
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "invFrmRptInventarios", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnReporteCompras_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnReporteCompras.Click
        Try
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "comFrmRptCompras", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnReporteVentas_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnReporteVentas.Click
        Try
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "cajFrmRptVentas", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnConfiguracionGeneral_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnConfiguracionGeneral.Click
        Try
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "cnfFrmConfiguracionGeneral", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnUsuarios_Click(ByVal sender As Object, ByVal e As Janus.Windows.Ribbon.CommandEventArgs) Handles btnUsuarios.Click
        Try
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "segFrmUsuarios", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens segFrmAccesoSistema once the menu is first displayed, after the connection and
    ''' configuration fields the handlers pass have been set up.
    ''' </summary>
    Private Sub mdiFrmMenu_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            lformaGeneral = Nothing
            lCreaInstancia.Instanciar(lformaGeneral, "segFrmAccesoSistema", New Object() {lcnConexion, lClsConfiguracionGeneral}, Me)
        Catch ex As Exception
        End Try
    End Sub

#Region "Sincronizacion para respaldo"
    ''' <summary>
    ''' Loops until cancellation is requested, so the backup repeats on each pass. Contador cycles
    ''' the progress bar as an activity indicator rather than measuring progress.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'Implementation of a CancellationPending in case it is set to
        'True the BackgroundWorker will stop processing the current tas

        Try
            While BackgroundWorker1.CancellationPending = False

                If (Not (BackgroundWorker1.CancellationPending)) Then
                    ' Example with Minimum 0 and Maximum 100: Contador goes 99, 100, then back to
                    ' 0 on the next pass.
                    If Contador = pbAvance.Maximum Then
                        Contador = pbAvance.Minimum
                    Else
                        Contador += 1
                    End If
                    Threading.Thread.Sleep(100)
                    'Invoke the ReportProgress to show the progress
                    BackgroundWorker1.ReportProgress(Contador, "Guardando...")
                    ' The return value of Respaldo is ignored here, unlike in FormClosing, so a
                    ' failed backup does not stop the loop.
                    lClsConfiguracionGeneral.Respaldo(lcnConexion, lcnConexion.Conection.DataSource, lcnConexion.Conection.Database, lClsConfiguracionGeneral.prRutaRespaldo)
                    Panel1.Visible = True
                Else
                    e.Cancel = True
                    Exit While
                End If
            End While

        Catch ex As Exception
        End Try

    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Try
            ' The Try discards an out-of-range value instead of letting it reach the worker's
            ' event chain.
            pbAvance.Value = e.ProgressPercentage
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' e.Error is set only when DoWork throws out. DoWork catches everything itself, so
            ' this branch is reached only if that changes.
            If (Not (e.Error Is Nothing)) Then
                Dim message As String = [String].Format("Error: {0}", e.Error.Message)
                MessageBox.Show(message)
            Else

                pbAvance.Value = pbAvance.Minimum
            End If

            Me.Cursor = Cursors.Default
            ' Runs after either branch, so the bar always ends at Maximum even when it was just
            ' reset to Minimum.
            pbAvance.Value = pbAvance.Maximum
        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
