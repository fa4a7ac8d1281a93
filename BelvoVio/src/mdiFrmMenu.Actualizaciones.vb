Imports ModuloCatalogos
Imports BelvoVio.ActualizacionWS
Imports System.Data.SqlClient
Imports Torvavan.ConexionSQL
Imports System.IO
Imports Janus.Windows.UI.Dock
Imports System.Security
Imports System.Security.Permissions
Imports System.Reflection
Imports System.Net.NetworkInformation

Partial Public Class mdiFrmMenu
    Inherits Form

#Region "RastreoSeguridad"
    'NO BORRAR EL ORDEN DE AGREGAR FORMULARIOS AL RASTREO

    Friend Sub agregarFormulariosRastreo(ByRef frmRastreo As Torvavan.TI.CalleRo.segFrmRastreoInformacion)
        Try
            With frmRastreo
                ' BeginAddForm opens the registration batch and EndAddForm closes it further down.
                ' Every addForm call and the RastreoSeguridad call sit between the two, and the
                ' existing warning asks that their order be kept.
                .BeginAddForm() 'Actualizamos los permisos que tiene el usuario acceder o no al formulario atravez de este ID de formulario

                'MODULO CAJA
                .addForm("Principal", "Caja", "", "", "Caja", True, 1, 1, 0, True, False, New String() {})
                ' Each module gets a level-1 header row, whose parent is 0 and whose form name and
                ' permission array are empty. Its forms follow as level-2 rows whose parent
                ' argument equals the header's ID. For example, Ventas passes level 2, ID 2 and
                ' parent 1, which points at the Caja header registered with ID 1. Child rows also
                ' pass the form class name and the single permission "Ejecutar_Acceso".
                .addForm("Principal", "Caja", "Ventas", "cajFrmCapturaVentas", "Ventas", True, 2, 2, 1, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Caja", "Devoluciones", "cajFrmCapturaDevoluciones", "Devoluciones", True, 2, 3, 1, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Caja", "Reporte de Ventas", "cajFrmRptVentas", "Reporte de Ventas", True, 2, 4, 1, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Caja", "Resumen Diario", "cajFrmResumenDiario", "Resumen Diario", True, 2, 5, 1, False, False, New String() {"Ejecutar_Acceso"})

                'MODULO INVENTARIO
                .addForm("Principal", "Inventarios", "", "", "Inventarios", True, 1, 20, 0, True, False, New String() {})
                ' The module headers use IDs 1, 20, 40, 60, 80 and 100. Their forms take the
                ' numbers right after each header, so Inventario Individual is 21 under parent 20
                ' and the Inventarios forms run 21–24.
                .addForm("Principal", "Inventarios", "Inventario Individual", "invFrmInventarioIndividual", "Inventario Individual", True, 2, 21, 20, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Inventarios", "Toma de Inventario", "invFrmTomaInventario", "Toma de Inventario", True, 2, 22, 20, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Inventarios", "Ajustes", "invFrmAjustes", "Ajustes", True, 2, 23, 20, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Inventarios", "Reporte de Movimientos", "invFrmRptInventarios", "Reporte de Movimientos", True, 2, 24, 20, False, False, New String() {"Ejecutar_Acceso"})

                'MODULO COMPRAS
                .addForm("Principal", "Compras", "", "", "Compras", True, 1, 40, 0, True, False, New String() {})
                ' The Compras forms take IDs 41–44, and every one of them names 40, the Compras
                ' header, as its parent.
                .addForm("Principal", "Compras", "Pedido", "comFrmPedidoSugerido", "Pedido", True, 2, 41, 40, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Compras", "Compras", "comFrmCompras", "Compras", True, 2, 42, 40, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Compras", "Devoluciones", "comFrmComprasDevoluciones", "Devoluciones", True, 2, 43, 40, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Compras", "Reporte", "comFrmRptCompras", "Reporte", True, 2, 44, 40, False, False, New String() {"Ejecutar_Acceso"})

                'MODULO CATALOGOS
                .addForm("Principal", "Catálogos", "", "", "Catálogos", True, 1, 60, 0, True, False, New String() {})
                ' The catalogue forms use IDs 61–63 under header 60. The caption passed in the
                ' third argument is repeated as the fifth argument, as in the other rows.
                .addForm("Principal", "Catálogos", "Productos", "catFrmABCdeProductos", "Productos", True, 2, 61, 60, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Catálogos", "Clientes", "catFrmABCdeClientes", "Clientes", True, 2, 62, 60, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Catálogos", "Proveedores", "catFrmABCdeProveedores", "Proveedores", True, 2, 63, 60, False, False, New String() {"Ejecutar_Acceso"})

                'SEGURIDAD
                .addForm("Principal", "Configuraciones", "", "", "Configuraciones", True, 1, 80, 0, True, False, New String() {})
                ' The user and password forms are registered under the Configuraciones header with
                ' ID 80, beside the general configuration form that takes ID 83.
                .addForm("Principal", "Configuraciones", "Usuarios y Roles", "segFrmUsuarios", "Usuarios y Roles", True, 2, 81, 80, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Configuraciones", "Cambio de Contraseña", "segFrmCambioContraseña", "Cambio de Contraseña", True, 2, 82, 80, False, False, New String() {"Ejecutar_Acceso"})

                'CONFIGURACION GENERAL
                .addForm("Principal", "Configuraciones", "Configuraciones", "cnfFrmConfiguracionGeneral", "Configuraciones", True, 2, 83, 80, False, False, New String() {"Ejecutar_Acceso"})

                'OPCIONES GENERALES
                .addForm("Principal", "Opciones Generales", "", "", "Opciones Generales", True, 1, 100, 0, True, False, New String() {})

                'OPCIONES GENERALES DE VENTA
                .addForm("Principal", "Opciones Generales", "Recarga TAE", "cajFrmVentasTiempoAire", "Recarga TAE", True, 2, 101, 100, False, False, New String() {"Ejecutar_Acceso"})
                ' The general-options forms are numbered consecutively from 101 to 109, all with
                ' parent 100, so a new form in this block would take 110.
                .addForm("Principal", "Opciones Generales", "Pago de Servicios", "cajFrmPagoServicios", "Pago de Servicios", True, 2, 102, 100, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Opciones Generales", "Ingresos Caja", "cajFrmIngresosCaja", "Ingresos Caja", True, 2, 103, 100, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Opciones Generales", "Retiros Caja", "cajFrmRetirosCaja", "Retiros Caja", True, 2, 104, 100, False, False, New String() {"Ejecutar_Acceso"})
                ' Venta Pendiente names the same form class as Ventas but is registered under its
                ' own ID 105 and caption. It is therefore a separate entry from the one with ID 2.
                .addForm("Principal", "Opciones Generales", "Venta Pendiente", "cajFrmCapturaVentas", "Venta Pendiente", True, 2, 105, 100, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Opciones Generales", "Consulta de movimientos", "invFrmConsultaMovimientos", "Consulta de movimientos", True, 2, 106, 100, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Opciones Generales", "Saldo por Cobrar", "cajFrmConsultaSaldoClientes", "Saldo por Cobrar", True, 2, 107, 100, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Opciones Generales", "Saldo por Pagar", "comFrmConsultaSaldosProveedores", "Saldo por Pagar", True, 2, 108, 100, False, False, New String() {"Ejecutar_Acceso"})
                .addForm("Principal", "Opciones Generales", "Vademecum", "catFrmConsultaVademecum", "Vademecum", True, 2, 109, 100, False, False, New String() {"Ejecutar_Acceso"})


                ' The dashboard entry goes through RastreoSeguridad with ID 500, outside the 1–109
                ' range used by the addForm rows, and still comes before EndAddForm.
                .RastreoSeguridad("Principal", 500)  'DASHBOARD ADMINISTRATIVO

                .EndAddForm()
            End With
        Catch ex As Exception
            ' Any failure during registration is rethrown with a fixed message, and the original
            ' exception is kept as the inner exception.
            Throw New Exception("Error al tratar de agregar formularios al rastreo", ex)
        End Try
    End Sub

#End Region

#Region "Actualizaciones"
    ''' <summary>
    ''' Launches the updater executable from the installation folder only when no process with that
    ''' name is already running, so repeated calls do not start a second copy.
    ''' </summary>
    Private Sub abrirActualizador()
        Try
            Dim URUnificacionUpdater As String = ""
            Dim SN_UnificacionUpdater As String = "BelvoVioUpdater"

            Dim UnificacionUpdater As Process = New Process
            Dim _ListaApp As Process()
            ' GetProcessesByName matches the process name without the ".exe" extension. That is
            ' why this constant lacks the extension that is appended when the file name is built
            ' below.
            _ListaApp = Process.GetProcessesByName(SN_UnificacionUpdater)

            If _ListaApp.Length = 0 Then
                ' The registry path and the file name are joined with no separator, so the stored
                ' path must end with one. If the registry value is missing, obtenerRutaInstalacion
                ' returns "" and only the bare file name is passed to Start.
                URUnificacionUpdater = obtenerRutaInstalacion()
                UnificacionUpdater.StartInfo.FileName = URUnificacionUpdater & "BelvoVioUpdater.exe"
                UnificacionUpdater.StartInfo.CreateNoWindow = True
                UnificacionUpdater.Start()
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de abrir el actualizador", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ends the first running process found with the updater's name. If several instances exist,
    ''' only element 0 of the array is killed.
    ''' </summary>
    Private Sub cerrarActualizador()
        Try
            Dim SN_UnificacionUpdater As String = "BelvoVioUpdater"
            Dim _ListaApp As Process()
            _ListaApp = Process.GetProcessesByName(SN_UnificacionUpdater)
            If _ListaApp.Length > 0 Then
                Dim ProcessID As Integer = _ListaApp(0).Id
                Dim proceso As Process = Process.GetProcessById(ProcessID)


                proceso.Kill()
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de cerrar el punto de venta", ex)
        End Try
    End Sub

    ''' <summary>
    ''' When esCliente is false, this builds a file inventory with crearPeticion and authenticates
    ''' with the license number from traeNumeroLicencia. It then asks the service which files have
    ''' updates. Depending on the answer, it may replace the updater silently, or ask the user and
    ''' then launch the updater and close the application.
    ''' </summary>
    Private Sub verificaActualizaciones()
        Try

            If Not esCliente Then
                Dim Ws As wsActualizacion
                Dim login As LoginInfo
                Try
                    Ws = New wsActualizacion
                    login = New LoginInfo
                Catch ex As Exception
                    ' If the service proxy or login object cannot be created, the error text is
                    ' shown and the check ends without throwing to the caller.
                    MessageBox.Show(ex.ToString(), "error al instanciar los objetos del WS", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End Try


                Dim request As RequestPeticion = crearPeticion()

                ' crearPeticion returns a request with Files unset when no update ID is
                ' registered. Both this check and the empty-array check end the process quietly,
                ' before the service is called.
                If request.Files Is Nothing Then
                    Exit Sub
                End If

                If request.Files.Length = 0 Then
                    Exit Sub
                End If


                Dim i As Integer = 0
                Dim licencia As String = ""
                Dim mensaje As String = ""
                Dim resultado As String() = Nothing


                licencia = traeNumeroLicencia()

                login.NumeroLicencia = licencia
                Ws.LoginInfoValue = login

                ' Timeout is given in milliseconds: 600000 ms is 600 seconds, or 10 minutes.
                Ws.Timeout = 600000 'Damos 10 minutos para actualizar

                resultado = Ws.ActualizacionesDisponibles(request)

                ' An answer with one element or fewer skips all the update handling and reaches
                ' the flag reset below. This also means that no prompt is shown.
                If resultado.Length > 1 Then
                    Dim existeUnificacionUpdater As Boolean
                    ' The loop stops at the first element that exactly equals the updater's file
                    ' name. The flag stays False when no element matches.
                    For i = 0 To resultado.Length - 1
                        If resultado(i) = "BelvoVioUpdater.exe" Then
                            existeUnificacionUpdater = True
                            Exit For
                        End If
                    Next

                    If resultado.Length = 2 Then   'Si el tamaño es igual a 2, quiere decir que existe solo una actualizacion y esta es la del unificacionupdater
                        If existeUnificacionUpdater Then
                            ' When the only update is the updater itself, the new copy is
                            ' downloaded in place and the method returns without prompting the
                            ' user.
                            actualizarUpdater()
                            Exit Sub
                        Else
                            mensaje = "Se encontró una actualización disponible, " & vbNewLine & _
                                     "    ¿Desea descargarla e instalarla?"
                        End If
                    Else 'Hay mas de 2 actualizaciones, tonces existe mas de una actualizacion
                        ' With several updates, the updater is refreshed before the question is
                        ' asked. The executable launched after a Yes is then the newly downloaded
                        ' copy.
                        If existeUnificacionUpdater Then actualizarUpdater()
                        mensaje = "Se encontraron nuevas actualizaciones disponibles" & vbNewLine & _
                               "     ¿Desea descargarlas e instalarlas?"
                    End If


                    ' On Yes, the order is: launch the updater, set ActualizarSistema, stop the
                    ' licensing Windows service, then close the main form. The flag is therefore
                    ' already True when closing begins.
                    If cnfFrmBase.mostrarMensaje(mensaje, cnfFrmMensajes.tipoBotones.YesNo, cnfFrmMensajes.tipoIcono.tipoPregunta) = DialogResult.Yes Then
                        abrirActualizador()
                        ActualizarSistema = True

                        iniciarDetenerServicioWindows("ServicioLicencias", uTipoAccionServicio.Detener)

                        cierraSistema()
                    Else
                        lActualizarSistema = False
                        Exit Sub
                    End If

                End If
                lActualizarSistema = False
            End If
        Catch ex As System.Net.WebException
            lActualizarSistema = False
        Catch ex As Exception
            lActualizarSistema = False
            Throw New Exception("Error al tratar de verificar las actualizaciones.", ex)
        End Try

    End Sub

    ''' <summary>
    ''' When called from a thread other than the form's, it re-enters itself through Invoke, so
    ''' Close always runs on the form's thread. Exceptions raised while closing are discarded.
    ''' </summary>
    Private Sub cierraSistema()
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New MethodInvoker(AddressOf cierraSistema))
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Downloads the updater executable through the service with the same license login and
    ''' ten-minute timeout. It writes the file into the installation folder and then stamps its
    ''' last-write time with the date supplied by the service.
    ''' </summary>
    Private Sub actualizarUpdater()
        Try
            Dim wbs As New wsActualizacion
            Dim login As New LoginInfo

            Dim archivoDescarga As FiletoDownLoad

            Dim urlUpdate As String = ""
            Dim MACAddress As String
            Dim serieHD As String
            Dim rutaArchivos As String = ""


            MACAddress = ""

            MACAddress = GetMac()
            serieHD = numeroSerieDiscoDuro()
            urlUpdate = traeNumeroLicencia()
            rutaArchivos = obtenerRutaInstalacion()

            login.NumeroLicencia = urlUpdate
            wbs.LoginInfoValue = login
            wbs.Timeout = 600000

            ' When the service returns Nothing, no file is written and the existing copy of the
            ' updater stays as it is.
            archivoDescarga = wbs.descargarArchivo("BelvoVioUpdater.exe")


            If archivoDescarga IsNot Nothing Then

                ' Path.GetFileName removes any directory part from the name sent by the service.
                ' The file therefore lands directly in the installation folder.
                Dim nombreDescarga As String = Path.GetFileName(archivoDescarga.Name)
                Dim filetarget, filesource As System.IO.FileStream
                ' FileMode.Create truncates an existing file or creates a new one, so the previous
                ' updater is overwritten.
                filetarget = New System.IO.FileStream(rutaArchivos & nombreDescarga, System.IO.FileMode.Create)
                filesource = filetarget

                ' FileSize bytes are written from the byte buffer starting at offset 0. FileSize
                ' must not exceed the buffer's length, or Write throws.
                filesource.Write(archivoDescarga.UrltoDownload, 0, archivoDescarga.FileSize)
                filesource.Close()
                Dim originalpass As New FileInfo(rutaArchivos & nombreDescarga)
                ' crearPeticion reports each file's LastWriteTime to the service. After this line,
                ' the downloaded updater is reported with the service's date rather than the
                ' moment it was written.
                originalpass.LastWriteTime = archivoDescarga.DateUpdate
            End If

        Catch ex As Exception
            Throw New Exception("Error al tratar de actualizar el programa actualizador.", ex)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the request that describes this installation: the registered update ID and the
    ''' machine's name, MAC and Windows user. It adds one entry per file found directly in the
    ''' installation folder; subfolders are not scanned, because GetFiles is called without a search
    ''' option.
    ''' </summary>
    Private Function crearPeticion() As RequestPeticion
        Try
            Dim strRutaArchivos As String = ""
            Dim listadoArchivos As String()
            Dim drUltimaActualizacion As DataTable
            Dim IDActualizacion As Integer
            Dim listActualizaciones As List(Of Archivo)
            Dim Peticion As RequestPeticion
            Dim NombreArchivo, Url As String
            Dim objArchivo As Archivo

            strRutaArchivos = ""
            drUltimaActualizacion = New DataTable
            Peticion = New RequestPeticion
            listActualizaciones = New List(Of Archivo)
            IDActualizacion = -1
            Url = ""
            NombreArchivo = ""

            If lClsConfiguracionGeneral.FillDataRegistroProducto(drUltimaActualizacion) Then
                ' Only the first row's IDActualizacion is read. When FillDataRegistroProducto
                ' returns False, the ID keeps its initial value of -1.
                IDActualizacion = CInt(drUltimaActualizacion.Rows(0).Item("IDActualizacion"))
            End If

            ' With no registered update ID, the request goes back with Files unset.
            ' verificaActualizaciones treats that as having nothing to check.
            If IDActualizacion = -1 Then
                Return Peticion
            End If

            Peticion.HardLock = False
            Peticion.Hostname = System.Environment.MachineName
            Peticion.Mac = GetMac()
            Peticion.Message = "Envio de informacion"
            Peticion.WindowsUser = My.User.Name
            Peticion.IDActualizacion = IDActualizacion


            strRutaArchivos = obtenerRutaInstalacion()

            listadoArchivos = Directory.GetFiles(strRutaArchivos)

            For Each rutaArchivo As String In listadoArchivos
                objArchivo = New Archivo
                NombreArchivo = My.Computer.FileSystem.GetName(rutaArchivo)


                Dim infoArchivo As New System.IO.FileInfo(rutaArchivo)
                ' FileVersionInfo is read for every file, including files that are not
                ' executables. A missing Comments value becomes "Archivo Alterno", and a missing
                ' FileVersion becomes "0".
                Dim fvi As FileVersionInfo = FileVersionInfo.GetVersionInfo(rutaArchivo)

                objArchivo.DateUpdate = infoArchivo.LastWriteTime
                objArchivo.Name = infoArchivo.Name
                objArchivo.SizeFile = infoArchivo.Length
                objArchivo.Description = CStr(IIf(fvi.Comments Is Nothing, "Archivo Alterno", fvi.Comments))
                objArchivo.Version = CStr(IIf(fvi.FileVersion Is Nothing, "0", fvi.FileVersion))
                objArchivo.VersionFramework = ""
                objArchivo.GUID = ""
                listActualizaciones.Add(objArchivo)
            Next


            ' TotalFiles is taken from the same list that becomes Files, so the count always
            ' equals the array's length.
            Peticion.TotalFiles = listActualizaciones.Count
            Peticion.Files = listActualizaciones.ToArray
            Return Peticion
        Catch ex As Exception
            Throw New Exception("error al generar el request", ex)
        End Try
    End Function

    ''' <summary>
    ''' Queries WMI for the network adapter configurations and keeps only those with IPEnabled set,
    ''' removing the colons from each address. For example, 00:1A:2B:3C:4D:5E becomes 001A2B3C4D5E.
    ''' The first address in enumeration order is returned, or "" when no adapter qualifies.
    ''' </summary>
    Private Function GetMac() As String
        Try
            Dim MACAddress As String

            Dim MACs As New List(Of String)
            Dim clase As New System.Management.ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim instancias As System.Management.ManagementObjectCollection = clase.GetInstances()
            For Each instancia As System.Management.ManagementObject In instancias
                If CBool(instancia("IPEnabled")) Then
                    MACs.Add(instancia("MacAddress").ToString.Replace(":", ""))
                End If
            Next
            If MACs.Count() = 0 Then
                MACs.Add("")
            End If
            MACAddress = MACs(0).ToString
            Return MACAddress
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener la MAC", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reads the installation path from HKLM. A 64-bit process (IntPtr.Size 8) reads the
    ''' Wow6432Node path explicitly, while a 32-bit process uses the plain path. It returns "" when
    ''' the key or the value is missing.
    ''' </summary>
    Private Function obtenerRutaInstalacion() As String
        Try
            Dim settingsRoot As Microsoft.Win32.RegistryKey
            Dim Setting As Microsoft.Win32.RegistryKey

            settingsRoot = Microsoft.Win32.Registry.LocalMachine


            If IntPtr.Size = 8 Then
                Setting = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", False)
            Else
                Setting = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", False)
            End If

            If Setting Is Nothing Then
                Return ""
            Else
                If Setting.GetValue("Ruta_Instalacion") Is Nothing Then
                    Return ""
                Else
                    Return CStr(Setting.GetValue("Ruta_Instalacion"))
                End If
            End If
        Catch ex As Exception
            ' The error is shown to the user here and also rethrown wrapped, so the caller still
            ' receives the exception.
            MessageBox.Show(ex.ToString, "Error al obtenr la ruta de instalacion", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw New Exception("Error al tratar de obtener la ruta de los archivos de conexion", ex)
        End Try
    End Function

    ''' <summary>
    ''' Only the first Win32_PhysicalMedia instance is examined. A null SerialNumber gives "None",
    ''' no instances at all gives "", and otherwise the serial is trimmed of surrounding spaces.
    ''' </summary>
    Private Function numeroSerieDiscoDuro() As String
        Try
            Dim serieNumHD As String = ""
            Dim seriales As ArrayList = New ArrayList

            Dim query As New Management.ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
            For Each a As Management.ManagementObject In query.Get
                If a("SerialNumber") Is Nothing Then
                    serieNumHD = "None"
                    Exit For
                Else
                    serieNumHD = a("SerialNumber").ToString.Trim
                    Exit For
                End If
            Next

            Return serieNumHD
        Catch ex As Exception
            Throw New Exception("Error al tratar de leer el numero de serie del disco duro", ex)
        End Try
    End Function


    Private Function traeNumeroLicencia() As String
        Try
            Dim dt As New DataTable
            Dim cmd As SqlCommand
            Dim params As SqlParameterCollection

            cmd = lcnConexion.Command
            params = cmd.Parameters

            ' The command is taken from the connection object and may still hold parameters from
            ' an earlier call. Clearing them first leaves only the four added here.
            params.Clear()

            params.Add("@numeroLicencia", SqlDbType.VarChar, 50).Value = ""
            params.Add("@actualizarDatosCliente", SqlDbType.Bit).Value = 0
            params.Add("@IDActualizacion", SqlDbType.Int).Value = 0

            params.Add("@opcion", SqlDbType.TinyInt).Value = 1

            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "upCRegistroProducto"

            lcnConexion.ExecSPQuery(dt, True, System.Data.SchemaType.Source, True)

            If dt.Rows.Count > 0 Then
                Return CStr(dt.Rows(0).Item("numeroLicencia"))
            Else
                Return ""
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el numero de Licencia", ex)
        End Try
    End Function



#End Region

End Class
