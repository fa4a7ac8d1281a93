Imports System.Data
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.XML
Imports System.IO
Imports System.IO.File
Imports System.Diagnostics
Imports System.Text
Imports System.Threading
Imports System.Management
Imports Microsoft.Win32
Imports System.ServiceProcess
Imports System.Data.SqlClient.SqlDataReader
Imports Microsoft.SqlServer.Management.Smo
Imports Microsoft.SqlServer.Management.Common
''' <summary>
''' A Windows Forms wizard that updates an installed application from a web service. Once the form
''' is shown, a worker thread waits until no process named "BelvoVio" is running. It then builds a
''' request that describes each file in the install folder and asks the service which updates apply.
''' It downloads those updates, writes them to disk with the server's timestamps, runs any SQL
''' scripts against the database configured in the registry, and saves the new update ID before
''' starting the service and the application again. The install path and connection settings come
''' from HKLM, and the labels and progress bar are driven directly from the worker thread.
''' </summary>
Public Class cnfFrmAsistenteActualizacion

    ''' <summary>
    ''' Chooses the direction of EncrDecrString: add the seed codes (Encrypt) or subtract them
    ''' (Decrypt).
    ''' </summary>
    Private Enum crip
        Encrypt
        Decrypt
    End Enum

    ''' <summary>
    ''' Action passed to iniciarDetenerServicioWindows; because Iniciar is 1, Detener, Pausar and
    ''' Reiniciar take 2, 3 and 4.
    ''' </summary>
    Private Enum uTipoAccionServicio
        Iniciar = 1
        Detener
        Pausar
        Reiniciar
    End Enum

    ''' <summary>
    ''' Used as the caption of every message box except the one in btnEjecutaScript_Click.
    ''' </summary>
    Private lNombreAplicacion As String = "BelvoVio"
    Private lLLaveCifrar As String = "LLAVE_CIFRADO"
    Private lHiloAvance As Thread = New Thread(AddressOf mostrarAvance)
    ''' <summary>
    ''' Started by btnActualizar_Click. A Thread object can be started only once, so a second click
    ''' raises ThreadStateException, which that handler shows in a message box.
    ''' </summary>
    Private lHiloActualizaSistema As Thread = New Thread(AddressOf ejecutaActualizacion)


    ''' <summary>
    ''' Any failure while building the form is shown in a message box instead of being propagated,
    ''' so the form can still open.
    ''' </summary>
    Public Sub New()
        ' Llamada necesaria para el diseñador.
        Try
            InitializeComponent()
            ' Clears the labels and hides the progress bar so nothing from the designer shows
            ' before an update phase begins.
            nuevo()
            Me.StartPosition = FormStartPosition.CenterScreen
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Worker-thread entry point. It repeats until the main process is gone, then runs a single
    ''' update, or stops when the user declines to retry; in both cases the Finally block closes the
    ''' wizard.
    ''' </summary>
    Private Sub ejecutaActualizacion()
        ' Lets this thread, and the methods it calls, set label, progress-bar and form properties
        ' without the cross-thread check throwing.
        CheckForIllegalCrossThreadCalls = False
        Dim mBanderaCerrarSistema As Boolean

        Try
            Dim mProcesosCorriendo() As Process
            Dim mNombreProceso As String
            mNombreProceso = "BelvoVio"
            ' The flag becomes True either just before the update runs or when the user picks
            ' anything other than Retry, so the update runs at most once per call.
            While mBanderaCerrarSistema = False
                'hay que cerrar el s.o. para hacer la actualizacion del sistema
                mProcesosCorriendo = Process.GetProcessesByName(mNombreProceso)
                ' An empty array means no process with that name is running, so files can be
                ' overwritten.
                If mProcesosCorriendo.Length = 0 Then
                    mBanderaCerrarSistema = True
                    ' actualizaSistema reports its own errors in a message box and does not
                    ' rethrow, so control returns here and the loop ends.
                    Call actualizaSistema()
                Else
                    Dim mRpta As DialogResult
                    mRpta = MessageBox.Show("         El sistema aun está abierto. " & vbCrLf & "Necesita cerrar el sistema para ser actualizado", lNombreAplicacion, MessageBoxButtons.RetryCancel, MessageBoxIcon.Exclamation)
                    ' Retry leaves the flag False, so the next pass queries the process list
                    ' again; Cancel or closing the dialog ends the loop with no update.
                    If mRpta <> Windows.Forms.DialogResult.Retry Then
                        mBanderaCerrarSistema = True
                    End If
                End If
            End While
        Catch ex As Net.WebException

        Catch ex As Exception
            ' A WebException is swallowed by the empty handler above. Any other error is wrapped
            ' and rethrown from the worker thread after Finally has closed the form.
            Throw New Exception("Error al tratar de ejecutar la actualizacion  del sistema", ex)
        Finally
            ' Runs on every exit path, so the wizard closes after one attempt whatever the
            ' outcome.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Performs the update. The service answers with a string array: element 0 is the update ID,
    ''' and each later element is either a file name or a script name prefixed with "Script - ".
    ''' Files are downloaded, written and stamped, scripts are run in server order, and only then is
    ''' the ID saved and the service and application started. Errors are shown rather than rethrown.
    ''' </summary>
    Private Sub actualizaSistema()
        ' Declared outside the Try so the Finally block can build the Scripts folder path from it
        ' even after an early failure.
        Dim mRutaArchivosConexion As String = ""
        Try

            Dim mListaScripts As List(Of String)
            Dim mIDActualizacionServidor As Integer

            'obtengo los archivos y su crc que se necesitan actualizar o que faltan en la maquina
            Dim mLoginfo As New ActualizacionWS.LoginInfo
            Dim mListaFileActualizacion As New List(Of ActualizacionWS.FiletoDownLoad)()

            Dim mNumeroLicencia As String = ""
            Dim mDescripcionCliente As String = ""
            Dim mProgreso As Integer = 0
            Dim mProgresoFileTimes As Integer = 0

            Dim mActualizaciones() As String
            ' Returns a request with no fields set when the database yields no update ID, so the
            ' service still gets called.
            Dim mRequestPeticion As ActualizacionWS.RequestPeticion = crearPeticion()
            '--------------------------------------------------------
            mListaScripts = New List(Of String)
            Dim mWS As ActualizacionWS.wsActualizacion
            Dim mMac As String
            Dim mDiscoSerial As String
            mMac = GetMac()
            mDiscoSerial = numeroSerieDiscoDuro()
            ' The license number read from the database is the only identity placed in the
            ' LoginInfo header; it is "" when no connection string can be built.
            mNumeroLicencia = traeNumeroLicencia()
            mLoginfo.NumeroLicencia = mNumeroLicencia
            mWS = New ActualizacionWS.wsActualizacion
            mWS.LoginInfoValue = mLoginfo
            ' This value is joined straight to file names and "Scripts\", so it must end with a
            ' path separator. An empty value makes every path relative to the current directory.
            mRutaArchivosConexion = obtenerRutaInstalacion()
            ' The timeout is in milliseconds: 6,000,000 ms is 100 minutes, which leaves room for
            ' large downloads.
            mWS.Timeout = 6000000
            mActualizaciones = mWS.ActualizacionesDisponibles(mRequestPeticion)
            ' No element at all means nothing to do. The Finally block still runs and deletes any
            ' leftover Scripts folder.
            If mActualizaciones.Length = 0 Then
                Exit Sub
            End If
            ' Val reads the leading number of element 0, so "57" gives 57 and a non-numeric string
            ' gives 0.
            mIDActualizacionServidor = Val(mActualizaciones(0))
            ' Substring(9) strips the nine-character prefix "Script - ", so "Script - 0042.sql"
            ' becomes "0042.sql". nombreArchivoValido throws on any name that carries a directory
            ' part, which aborts the update before anything is downloaded.
            For i As Integer = 0 To mActualizaciones.Length - 1
                If mActualizaciones(i).StartsWith("Script - ") Then
                    mListaScripts.Add(nombreArchivoValido(mActualizaciones(i).Substring(9, mActualizaciones(i).Length - 9)))
                End If
            Next
            ' The Scripts subfolder is created only when at least one script is listed, and it is
            ' deleted again in Finally.
            If mListaScripts.Count > 0 Then
                If Not Directory.Exists(mRutaArchivosConexion & "Scripts\") Then
                    Directory.CreateDirectory(mRutaArchivosConexion & "Scripts\")
                End If
            End If


            ' Counts the update entries, leaving out element 0 (the ID).
            Dim mNumeroActualizaciones As Integer = mActualizaciones.Length - 1
            ' When the server sends only the ID, the count is 0 and nothing else is done: the
            ' service is not stopped and the ID is not saved.
            If mNumeroActualizaciones > 0 Then
                ' If the single entry is the updater's own executable, the method returns before
                ' stopping the service, since the install loop would skip that name anyway.
                If mNumeroActualizaciones = 1 And mActualizaciones(1) = "BelvoVioUpdater.exe" Then
                    Exit Sub
                End If
                ' The service is stopped before any file is replaced. It is started again only on
                ' the success path further down, so after an error it stays stopped.
                iniciarDetenerServicioWindows("Servicio BelvoVio", uTipoAccionServicio.Detener)
                Me.StartPosition = FormStartPosition.CenterScreen
                Me.mostrarAvance()
                Me.referescarPantalla()
                Thread.Sleep(1000)
                lblEstado.Text = "Descargando Actualizaciones"
                Me.ProgressBar1.Step = 1
                ProgressBar1.Maximum = mNumeroActualizaciones
                Me.referescarPantalla()
                Dim mFiletoDownLoad As ActualizacionWS.FiletoDownLoad

                ' Scripts are requested without their prefix, then Name is set back to the full
                ' prefixed string so the install loop can route them to the Scripts folder. A
                ' Nothing result is dropped, so the install list can be shorter than the count.
                For i As Integer = 1 To mActualizaciones.Length - 1
                    If mActualizaciones(i).StartsWith("Script - ") Then
                        mFiletoDownLoad = mWS.descargarScript(mActualizaciones(i).Substring(9, mActualizaciones(i).Length - 9))
                        mFiletoDownLoad.Name = mActualizaciones(i)
                    Else
                        mFiletoDownLoad = mWS.descargarArchivo(mActualizaciones(i))
                    End If
                    If Not mFiletoDownLoad Is Nothing Then
                        mListaFileActualizacion.Add(mFiletoDownLoad)
                    End If
                    ' Value is set to the number of files done before PerformStep adds Step (1).
                    ' After the third file, for example, Value goes 2 then 3.
                    ProgressBar1.Value = mProgresoFileTimes
                    ProgressBar1.PerformStep()
                    ProgressBar1.Refresh()
                    mProgresoFileTimes += 1
                    lblArchivo.Text = "Descargando Actualización " & mProgresoFileTimes & " de " & mNumeroActualizaciones
                    ' Percentage of entries processed: 3 of 4 gives Math.Round(75) and shows "75
                    ' %".
                    lblPorcentaje.Text = (Math.Round((mProgresoFileTimes / mNumeroActualizaciones) * 100)).ToString & " %"
                    Me.referescarPantalla()
                Next
                '----------------------------------------Descargue de archivos requeridos
                mostrarAvance()
                ProgressBar1.Step = 1
                ProgressBar1.Maximum = mNumeroActualizaciones
                lblEstado.Text = "Instalando Actualizaciones"
                Thread.Sleep(1000)
                mProgreso = 0
                ' The updater's own executable is skipped but still counted, so the bar still
                ' reaches Maximum.
                For Each mFiletoDown As ActualizacionWS.FiletoDownLoad In mListaFileActualizacion
                    If mFiletoDown.Name <> "BelvoVioUpdater.exe" Then
                        ' The licensing service is stopped before its executable is overwritten.
                        ' It is not started again in this method.
                        If mFiletoDown.Name = "ServicioLicencias.exe" Then
                            Me.iniciarDetenerServicioWindows("ServicioLicencias", uTipoAccionServicio.Detener)
                        End If
                        ' FileMode.Create replaces an existing file of the same name, truncating
                        ' it first.
                        Dim mFileStream As FileStream
                        If mFiletoDown.Name.StartsWith("Script - ") Then
                            mFileStream = New FileStream(mRutaArchivosConexion & "Scripts\" & nombreArchivoValido(mFiletoDown.Name.Substring(9, mFiletoDown.Name.Length - 9)), FileMode.Create)
                        Else
                            mFileStream = New FileStream(mRutaArchivosConexion & nombreArchivoValido(mFiletoDown.Name), FileMode.Create)
                        End If
                        ' UrltoDownload holds the downloaded file content as a byte array; it is
                        ' not a URL.
                        Dim mContenidoArchivo() As Byte = mFiletoDown.UrltoDownload

                        ' Writes FileSize bytes from the start of the array. Write throws if
                        ' FileSize is larger than the array.
                        mFileStream.Write(mContenidoArchivo, 0, mFiletoDown.FileSize)
                        mFileStream.Close()
                    End If
                    mProgreso += 1
                    lblArchivo.Text = "Instalando Actualización " & mProgreso & " de " & mNumeroActualizaciones
                    ' As in the download loop, the value is set and then stepped; PerformStep does
                    ' not go past Maximum.
                    ProgressBar1.Value = mProgreso
                    ProgressBar1.PerformStep()
                    lblPorcentaje.Text = (Math.Round((ProgressBar1.Value / mNumeroActualizaciones) * 100)).ToString & " %"
                    Thread.Sleep(200)
                    Me.referescarPantalla()
                Next
                'falta actualizar los tiempos
                For Each mFiletoDown As ActualizacionWS.FiletoDownLoad In mListaFileActualizacion
                    '' Ponemos la misma fecha de versionamiento
                    If mFiletoDown.Name <> "BelvoVioUpdater.exe" Then
                        ' A second pass, after every file has been written, gives each file the
                        ' server's timestamp.
                        Dim mFileInfo As FileInfo
                        If mFiletoDown.Name.StartsWith("Script - ") Then
                            mFileInfo = New FileInfo(mRutaArchivosConexion & "Scripts\" & nombreArchivoValido(mFiletoDown.Name.Substring(9, mFiletoDown.Name.Length - 9)))
                        Else
                            mFileInfo = New FileInfo(mRutaArchivosConexion & nombreArchivoValido(mFiletoDown.Name))
                        End If

                        ' crearPeticion reports this LastWriteTime on the next run, so the server
                        ' sees its own DateUpdate for files it delivered.
                        mFileInfo.LastWriteTime = mFiletoDown.DateUpdate
                    End If
                Next
                '' Actualizando la BD
                If mListaScripts.Count > 0 Then
                    ' Scripts run in the order the server listed them. With Step at 0, PerformStep
                    ' does not move the bar; the Value assignment drives it.
                    mostrarAvance()
                    ProgressBar1.Step = 0
                    ProgressBar1.Maximum = mListaScripts.Count
                    lblEstado.Text = "Actualizando Base de Datos"
                    Thread.Sleep(1000)
                    mProgreso = 0
                    For Each mScriptActualizar As String In mListaScripts
                        ' The script path is built the same way as when the script was written. A
                        ' failing script throws, which stops the remaining scripts and skips
                        ' saving the ID.
                        Me.ejecutaScriptSQL(mRutaArchivosConexion & "Scripts\" & mScriptActualizar)
                        mProgreso += 1
                        ProgressBar1.Value = mProgreso
                        ProgressBar1.PerformStep()
                        lblArchivo.Text = "Instalando Actualización " & mProgreso & " de " & mListaScripts.Count
                        lblPorcentaje.Text = (Math.Round((ProgressBar1.Value / mListaScripts.Count) * 100)).ToString & " %"
                        Thread.Sleep(300)
                        Me.referescarPantalla()
                    Next
                End If

                ' This dialog blocks the worker thread until dismissed, so the service and
                ' application start only after the user confirms.
                MessageBox.Show("Se instalaron correctamente las actualizaciones", lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Information)

                Me.iniciarDetenerServicioWindows("Servicio BelvoVio", uTipoAccionServicio.Iniciar)
                ' The ID is saved only after every file and script succeeded, so a failed run asks
                ' the server again with the old ID next time.
                Me.ActualizarIDActualizacion(mIDActualizacionServidor)

                ' Starts the application from the install path unless a process with that name is
                ' already running.
                Me.abrirPuntoDeVenta()
            End If

        Catch ex As Exception
            ' Errors are shown here and not rethrown, so the loop in ejecutaActualizacion ends
            ' normally.
            MessageBox.Show("Error al tratar de actualizar el sistema: " & ex.ToString, lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            Me.Cursor = Cursors.Default
            ' Deletes the downloaded scripts on every exit path, including the early returns.
            If Directory.Exists(mRutaArchivosConexion & "Scripts\") Then
                Directory.Delete(mRutaArchivosConexion & "Scripts\", True)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the request sent to ActualizacionesDisponibles. It holds the machine identity, the
    ''' stored update ID, and one Archivo entry per file at the top level of the install folder,
    ''' with its timestamp, size and version. The service compares these against its own list.
    ''' </summary>
    Private Function crearPeticion() As ActualizacionWS.RequestPeticion
        Try
            Dim mRutaDirectorio As String = ""

            Dim mRequestPeticion As New ActualizacionWS.RequestPeticion
            Dim mListaArchivoActualizar As New List(Of ActualizacionWS.Archivo)
            Dim mListaFiles() As String
            Dim mArchivoActualizar As ActualizacionWS.Archivo
            Dim mIDActualizacion As Integer
            mIDActualizacion = traeIDActualizacion()
            ' -1 stands for "no connection string or no row". The request is then returned with
            ' only its defaults set.
            If mIDActualizacion = -1 Then
                Return mRequestPeticion
            End If
            With mRequestPeticion
                .HardLock = False
                .Hostname = Environment.MachineName
                .Mac = GetMac()
                .Message = "Envio de informacion"
                .WindowsUser = My.User.Name
                .IDActualizacion = mIDActualizacion
            End With

            mRutaDirectorio = obtenerRutaInstalacion()
            ' GetFiles is not recursive, so subfolders such as Scripts are never reported.
            mListaFiles = Directory.GetFiles(mRutaDirectorio)
            Dim mFileInfo As FileInfo
            Dim mFileVersion As FileVersionInfo
            For Each mFile As String In mListaFiles
                mArchivoActualizar = New ActualizacionWS.Archivo()
                mFileInfo = New FileInfo(mFile)
                mFileVersion = FileVersionInfo.GetVersionInfo(mFile)
                With mArchivoActualizar
                    .DateUpdate = mFileInfo.LastWriteTime
                    .Name = mFileInfo.Name
                    .SizeFile = mFileInfo.Length
                    ' Files without version comments are described as "Archivo Alterno". Files
                    ' with no file version, such as plain data files, report version "0".
                    .Description = IIf(mFileVersion.Comments Is Nothing, "Archivo Alterno", mFileVersion.Comments)
                    .Version = IIf(mFileVersion.FileVersion Is Nothing, "0", mFileVersion.FileVersion)
                    .VersionFramework = ""
                    .GUID = ""
                End With
                mListaArchivoActualizar.Add(mArchivoActualizar)
            Next
            ' TotalFiles always equals the length of the Files array.
            mRequestPeticion.TotalFiles = mListaArchivoActualizar.Count
            mRequestPeticion.Files = mListaArchivoActualizar.ToArray()
            Return mRequestPeticion

        Catch ex As Exception
            Throw New Exception("error al generar el request", ex)
        End Try
    End Function

    ''' <summary>
    ''' Tries to load the named assembly into a separate AppDomain based at the install folder. It
    ''' returns True when the load and unload succeed and False on any exception.
    ''' </summary>
    Private Function esDllNet(ByVal ruta As String)
        Try
            Dim mdomain As AppDomain
            Dim mappInfo As AppDomainSetup
            Dim mpath As String = obtenerRutaInstalacion()
            mappInfo = New AppDomainSetup
            mappInfo.ApplicationBase = mpath
            mdomain = AppDomain.CreateDomain("MyDomain", Nothing, mappInfo)

            mappInfo.ShadowCopyFiles = "True"
            mappInfo.ShadowCopyDirectories = mpath
            mappInfo.CachePath = "C:\Cache"
            mappInfo.ApplicationName = "miAplicacion"


            mdomain.Load(ruta)

            AppDomain.Unload(mdomain)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uses WMI to return the MAC of the first IP-enabled adapter in enumeration order, with colons
    ''' removed, so six two-digit hex groups become a 12-character string.
    ''' </summary>
    Private Function GetMac() As String

        'codigo agregado para que soporte 64 bit y IPV6
        Try
            Dim mstrMacAddress As String = ""
            Dim mListMac As New List(Of String)

            Dim mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim moc As ManagementObjectCollection = mc.GetInstances()
            For Each mo As ManagementObject In moc
                If (CType(mo.Item("IPEnabled"), Boolean) = True) Then
                    mListMac.Add(CType(mo.Item("MacAddress").ToString().Replace(":", ""), String))
                End If
            Next
            ' With no IP-enabled adapter, a single "" is added, so the method returns an empty
            ' string instead of failing on the index.
            If mListMac.Count = 0 Then
                mListMac.Add("")
            End If
            mstrMacAddress = mListMac(0).ToString
            Return mstrMacAddress
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener la MAC", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reads Ruta_Instalacion from the application's HKLM key. A missing key or value gives "", and
    ''' registry errors are wrapped and rethrown.
    ''' </summary>
    Private Function obtenerRutaInstalacion() As String
        Dim mRutaInstalacion As String
        Try
            Dim mMyRegKey As RegistryKey = Registry.LocalMachine
            Dim mIntPtrSize As Integer
            'prueba con access denied 
            mIntPtrSize = IntPtr.Size
            'If 64 bits
            If mIntPtrSize = 8 Then
                mMyRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio", False)
            Else
                'If 32 bits
                mMyRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", False)
            End If
            'prueba con access denied fin
            If mMyRegKey Is Nothing Then
                mRutaInstalacion = ""
            Else
                If mMyRegKey.GetValue("Ruta_Instalacion") Is Nothing Then
                    mRutaInstalacion = ""
                Else
                    mRutaInstalacion = mMyRegKey.GetValue("Ruta_Instalacion")
                End If
            End If

            Return mRutaInstalacion
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener la ruta de los archivos de conexion", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the trimmed serial of the first Win32_PhysicalMedia instance only. It gives "None"
    ''' when that serial is null and "" when WMI returns no instances.
    ''' </summary>
    Private Function numeroSerieDiscoDuro() As String
        Try
            Dim mDiscoSerial As String = ""
            Dim mDiscos As ArrayList = New ArrayList()
            Dim search As New ManagementObjectSearcher("SELECT * FROM Win32_PhysicalMedia")
            For Each info As ManagementObject In search.Get()
                If info("SerialNumber") Is Nothing Then
                    mDiscoSerial = "None"
                Else
                    mDiscoSerial = info("SerialNumber").ToString.Trim
                End If
                Exit For
            Next
            Return mDiscoSerial
        Catch ex As Exception
            Throw New Exception("Error al tratar de leer el numero de serie del disco duro", ex)
        End Try
    End Function

    Private Function traeNumeroLicencia() As String
        Try
            Dim mDtResultado As New DataTable
            Dim mCadenaConexion As String = obtenerCadenaConexion()
            Dim mNumeroLicencia As String

            If mCadenaConexion.Length = 0 Then
                Return ""
            End If

            Dim msqlConexion As New SqlConnection(mCadenaConexion)
            Dim mSqlComando As New SqlCommand
            mSqlComando.Connection = msqlConexion
            mSqlComando.CommandType = CommandType.StoredProcedure
            mSqlComando.CommandText = "upCRegistroProducto"
            mSqlComando.Parameters.Clear()
            mSqlComando.Parameters.Add("@numeroLicencia", SqlDbType.VarChar, 50).Value = ""
            mSqlComando.Parameters.Add("@actualizarDatosCliente", SqlDbType.Bit).Value = 0
            mSqlComando.Parameters.Add("@IDActualizacion", SqlDbType.Int).Value = 0
            mSqlComando.Parameters.Add("@opcion", SqlDbType.TinyInt).Value = 1

            Dim mSQlAdaptador As New SqlDataAdapter
            mSQlAdaptador.SelectCommand = mSqlComando

            ' Fill opens the closed connection itself and closes it again when done.
            mSQlAdaptador.Fill(mDtResultado)
            If mDtResultado.Rows.Count > 0 Then
                mNumeroLicencia = mDtResultado.Rows(0).Item("numeroLicencia")
            Else
                mNumeroLicencia = ""
            End If
            Return mNumeroLicencia
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el numero de Licencia", ex)
        End Try
    End Function

    ''' <summary>
    ''' Sends the same stored-procedure call as traeNumeroLicencia but reads IDActualizacion. It
    ''' returns -1 when there is no connection string or the result is empty.
    ''' </summary>
    Private Function traeIDActualizacion() As Integer
        Try
            Dim mDtResultado As New DataTable
            Dim mCadenaConexion As String = obtenerCadenaConexion()
            Dim mIDActualizacion As Integer

            If mCadenaConexion.Length = 0 Then
                Return -1
            End If

            Dim msqlConexion As New SqlConnection(mCadenaConexion)
            Dim mSqlComando As New SqlCommand
            mSqlComando.Connection = msqlConexion
            mSqlComando.CommandType = CommandType.StoredProcedure
            mSqlComando.CommandText = "upCRegistroProducto"
            mSqlComando.Parameters.Clear()
            mSqlComando.Parameters.Add("@numeroLicencia", SqlDbType.VarChar, 50).Value = ""
            mSqlComando.Parameters.Add("@actualizarDatosCliente", SqlDbType.Bit).Value = 0
            mSqlComando.Parameters.Add("@IDActualizacion", SqlDbType.Int).Value = 0
            mSqlComando.Parameters.Add("@opcion", SqlDbType.TinyInt).Value = 1

            Dim mSQlAdaptador As New SqlDataAdapter
            mSQlAdaptador.SelectCommand = mSqlComando

            mSQlAdaptador.Fill(mDtResultado)
            If mDtResultado.Rows.Count > 0 Then
                mIDActualizacion = mDtResultado.Rows(0).Item("IDActualizacion")
            Else
                mIDActualizacion = -1
            End If
            Return mIDActualizacion
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener el ID de Actualizacion", ex)
        End Try
    End Function

    ''' <summary>
    ''' Asks the first process named "BelvoVio" to close its main window and waits, with no time
    ''' limit, for it to exit. It returns True whether or not a process was found.
    ''' </summary>
    Private Function cerrarPuntoDeVenta() As Boolean
        Try
            Dim mProcesosCorriendo() As Process
            Dim mNombreProceso As String
            mNombreProceso = "BelvoVio"
            mProcesosCorriendo = Process.GetProcessesByName(mNombreProceso)
            If mProcesosCorriendo.Length > 0 Then
                Dim mPIDExe As Integer = mProcesosCorriendo(0).Id
                ' Gets a fresh Process handle by ID for the first match before sending the close
                ' request.
                Dim mProcesoDeUno As Process = Process.GetProcessById(mPIDExe)
                mProcesoDeUno.CloseMainWindow()
                mProcesoDeUno.EnableRaisingEvents = True
                ' Blocks the calling thread, here the UI thread of the button handler, until the
                ' process exits.
                mProcesoDeUno.WaitForExit()
                Return True
            Else
                Return True
            End If
        Catch ex As Exception
            Throw New Exception("Error al tratar de cerrar el punto de venta", ex)
        End Try
    End Function
    ''' <summary>
    ''' Launches the application from the registry install path, but only when no process of that
    ''' name is running. It returns True in both cases.
    ''' </summary>
    Private Function abrirPuntoDeVenta() As Boolean
        Try
            Dim rutaPuntoDeVenta As String = ""
            Dim nombreProceso As String
            nombreProceso = "BelvoVio"
            Dim procesoAbrir As New Process()
            Dim ProcesosCorriendo() As Process
            rutaPuntoDeVenta = obtenerRutaInstalacion()
            ProcesosCorriendo = Process.GetProcessesByName(nombreProceso)
            If ProcesosCorriendo.Length = 0 Then
                procesoAbrir.StartInfo.FileName = rutaPuntoDeVenta & "\BelvoVio.exe"
                procesoAbrir.StartInfo.CreateNoWindow = True
                procesoAbrir.Start()
            End If
            Return True
        Catch ex As Exception
            Throw New Exception("Error al tratar de abrir el punto de venta", ex)
        End Try
    End Function
    ''' <summary>
    ''' Finds the service whose ServiceName matches exactly and applies the action. It returns True
    ''' when the service was found and False when it was not. Start, Stop and Pause are only
    ''' requested; the method does not wait for the new status.
    ''' </summary>
    Private Function iniciarDetenerServicioWindows(ByVal nombreServicio As String, ByVal accion As uTipoAccionServicio) As Boolean
        Try
            Dim sc() As ServiceController
            sc = ServiceController.GetServices
            For i As Integer = 0 To sc.Length - 1
                If sc(i).ServiceName = nombreServicio Then
                    Select Case accion
                        Case uTipoAccionServicio.Iniciar
                            If sc(i).Status <> ServiceControllerStatus.Running Then
                                sc(i).Start()
                            End If
                            Return True
                        Case uTipoAccionServicio.Detener
                            If sc(i).Status <> ServiceControllerStatus.Stopped Then
                                sc(i).Stop()
                            End If
                            Return True
                        Case uTipoAccionServicio.Pausar
                            If sc(i).Status <> ServiceControllerStatus.Paused Then
                                sc(i).Pause()
                            End If
                            Return True
                        Case uTipoAccionServicio.Reiniciar
                            ' Reiniciar acts only on a running service; a stopped or paused one is
                            ' left as it is.
                            If sc(i).Status = ServiceControllerStatus.Running Then
                                sc(i).Stop()
                                sc(i).Start()
                            End If
                            Return True
                    End Select

                End If
            Next
            Return False
        Catch ex As Exception
            'sin administrador de servicios (Mono fuera de Windows no lo implementa) el servicio no se controla desde aqui
            If TypeOf ex Is NotImplementedException OrElse ex.InnerException.GetType().Name = "Win32Exception" Then
                ' A NotImplementedException, or a Win32Exception as the inner exception, is
                ' treated as "service not controllable" and returns False instead of aborting the
                ' update.
                Return False
            End If
            Throw New Exception("Error al tratar de iniciar/detener un servicio de Windows", ex)

        End Try
    End Function

    ''' <summary>
    ''' Resets the progress display: empty labels, a bar at 0 that is hidden, and a hidden file
    ''' caption.
    ''' </summary>
    Private Sub nuevo()
        Try
            lblEstado.Text = ""
            ProgressBar1.Value = 0
            ProgressBar1.Visible = False
            lblEtiquetaArchivo.Visible = False
            lblArchivo.Text = ""
            lblPorcentaje.Text = ""
            Refresh()
        Catch ex As Exception
            Throw New Exception("Error al tratar de limpiar la pantalla", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Called before each update phase so the bar starts from 0 and becomes visible.
    ''' </summary>
    Private Sub mostrarAvance()
        Try

            Me.nuevo()
            ProgressBar1.Visible = True

        Catch ex As Exception
            Throw New Exception("Error al tratar de mostrar el avance", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Character-wise additive cipher. Each text character code is shifted by a seed character
    ''' code, with wrap-around at 255. The arrays are 1-based, so index 0 stays unused. An empty
    ''' seed with non-empty text indexes past the seed array and surfaces as the wrapped exception.
    ''' </summary>
    Private Function EncrDecrString(ByVal semilla As String, ByVal TexT As String, ByVal Action As crip) As String
        Dim mTextoDesencriptado As String
        Dim mX As Integer
        Dim mTemp As Integer
        Dim mLetraEncriptadaTemp As Integer

        Try

            mTextoDesencriptado = ""

            Dim mLengthSeed As Integer = semilla.Length
            'Arreglo temporal de la semilla
            Dim mTempSeed(mLengthSeed) As Short

            ' Asc returns codes in the system ANSI code page, which Chr uses again when building
            ' the result.
            For mX = 1 To mLengthSeed
                mTempSeed(mX) = Asc(Mid$(semilla, mX, 1))
            Next

            Dim mTempTextoEnc(TexT.Length) As Short

            'Arreglo temporal del texto a Encriptar
            For mX = 1 To TexT.Length
                mTempTextoEnc(mX) = Asc(Mid$(TexT, mX, 1))
            Next

            ' The seed index cycles 1 to length-1: for a three-character seed it goes 1,2,1,2, so
            ' the last seed character is never used. A one-character seed always uses character 1.
            If Action = crip.Encrypt Then

                ' Ok, This will do the encrypting
                For mX = 1 To TexT.Length

                    ' This keeps us within the bounds of the seed, _
                    ' preventing an error :)

                    mTemp = CInt(IIf((mTemp + 1) >= mLengthSeed, 1, mTemp + 1))

                    ' This encrypts the text.  If you wish to modify the encryption del_
                    ' you can do so by modifying this formula.
                    mLetraEncriptadaTemp = CShort((mTempTextoEnc(mX) + mTempSeed(mTemp)))

                    ' Some error checking
                    If mLetraEncriptadaTemp > 255 Then mLetraEncriptadaTemp = mLetraEncriptadaTemp - 255


                    ' Here's the 'secret message'  ;)
                    mTextoDesencriptado = mTextoDesencriptado & Chr(mLetraEncriptadaTemp)
                Next
            ElseIf Action = crip.Decrypt Then
                ' Decrypting reverses encryption. Text 200 with seed 100 encrypts to 300-255=45,
                ' and 45-100=-55 becomes -55+255=200 again.
                For mX = 1 To Len(TexT)

                    ' This keeps us within the bounds of the seed, _
                    ' preventing an error :)
                    mTemp = CInt(IIf((mTemp + 1) >= mLengthSeed, 1, mTemp + 1))

                    ' This decrypts the text.
                    mLetraEncriptadaTemp = CShort((mTempTextoEnc(mX) - mTempSeed(mTemp)))

                    ' Some error checking
                    If mLetraEncriptadaTemp < 0 Then
                        mLetraEncriptadaTemp = mLetraEncriptadaTemp + 255
                    End If

                    mTextoDesencriptado = mTextoDesencriptado & Chr(mLetraEncriptadaTemp)
                Next
            End If

            Return mTextoDesencriptado
        Catch ex As Exception
            Throw New Exception("Error en el metodo de cifrado/decifrado", ex)
        End Try
    End Function

    ''' <summary>
    ''' Builds a SqlClient connection string from the ConexionSQL registry subkey, using Windows or
    ''' SQL authentication. It returns "" when the server or database is missing, when SQL
    ''' authentication lacks a user or password, or on any error such as a missing key. Callers
    ''' treat "" as "no database".
    ''' </summary>
    Private Function obtenerCadenaConexion() As String
        Try
            Dim mServidorSQL As String = ""
            Dim mNombreBaseDatos As String = ""
            Dim mIsWindAuthentication As Boolean = True
            Dim mNombreUsuarioSQL As String = ""
            Dim mPasswordUsuarioSQL As String = ""
            Dim mMyRegKey As RegistryKey = Registry.LocalMachine
            Dim mIntPtrSize As Integer

            'prueba con access denied 
            mIntPtrSize = IntPtr.Size
            'If 64 bits
            If mIntPtrSize = 8 Then
                'PRUEBA CON WOW64
                mMyRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Torvavan\BelvoVio\ConexionSQL", RegistryKeyPermissionCheck.ReadSubTree)
            Else
                'prueba con access denied fin
                'If 32 bits
                mMyRegKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio\ConexionSQL", RegistryKeyPermissionCheck.ReadSubTree)
            End If
            mServidorSQL = mMyRegKey.GetValue("servidorSQL", "").ToString
            mNombreBaseDatos = mMyRegKey.GetValue("baseDatos", "").ToString
            ' The stored text "True" or "False" is converted to Boolean. Any other text throws,
            ' and the catch turns that into "".
            mIsWindAuthentication = mMyRegKey.GetValue("autenticacionWindows", True).ToString
            mNombreUsuarioSQL = mMyRegKey.GetValue("usuarioSQL", "").ToString
            mPasswordUsuarioSQL = mMyRegKey.GetValue("contraseñaSQL", "").ToString

            If mServidorSQL = "" Or mNombreBaseDatos = "" Then
                Return ""
            End If

            If mIsWindAuthentication = False Then
                If mNombreUsuarioSQL = "" Or mPasswordUsuarioSQL = "" Then
                    Return ""
                End If
                Return "Data Source = " & mServidorSQL & ";Initial Catalog = " & mNombreBaseDatos & ";  User Id =  " & mNombreUsuarioSQL & "; Password =  " & mPasswordUsuarioSQL & "; Application Name = BelvoVio; Packet Size = 4096"
            Else
                Return "Integrated Security=SSPI; Data Source = " & mServidorSQL & "; Initial Catalog = " & mNombreBaseDatos & "; Application Name = BelvoVio; Packet Size = 4096"
            End If
        Catch ex As Exception
            Return ""
        End Try

    End Function
    ''' <summary>
    ''' Reads the whole script with the system default encoding and runs it through SMO. SMO's
    ''' ServerConnection.ExecuteNonQuery splits the text on GO batch separators, which a plain
    ''' SqlCommand would not do. Failures, including an empty connection string, are wrapped and
    ''' rethrown.
    ''' </summary>
    Private Function ejecutaScriptSQL(ByVal rutaScript As String) As Boolean
        Try
            'Rutina para ejecutar un script .sql
            Dim dtResultado As New DataTable

            Dim strFicheroTexto As String
            strFicheroTexto = File.ReadAllText(rutaScript, Encoding.Default)

            Dim cadenaConex As String = obtenerCadenaConexion()

            Dim sqlcon As New SqlConnection(cadenaConex)
            Dim SqlServerConn As New ServerConnection(sqlcon)
            Dim mServidor As Server = New Server(SqlServerConn)

            mServidor.ConnectionContext.ExecuteNonQuery(strFicheroTexto)
        Catch ex As Exception
            Throw New Exception("Error al tratar de ejecutar el script de SQL.", ex)

        End Try

    End Function
    Private Function ActualizarIDActualizacion(ByVal IDActualizacion As Integer) As Boolean
        Try
            Dim dtResultado As New DataTable
            Dim cadenaConexion As String = obtenerCadenaConexion()

            If cadenaConexion.Length = 0 Then
                Return False
            End If

            Dim sqlcon As New SqlConnection(cadenaConexion)
            Dim sqlcmd As New SqlCommand
            sqlcmd.Connection = sqlcon
            sqlcmd.CommandType = CommandType.StoredProcedure
            sqlcmd.CommandText = "upMRegistroProducto"
            sqlcmd.Parameters.Clear()
            sqlcmd.Parameters.Add("@numeroLicencia", SqlDbType.VarChar, 50).Value = ""
            sqlcmd.Parameters.Add("@actualizarDatosCliente", SqlDbType.Bit).Value = 0
            sqlcmd.Parameters.Add("@IDActualizacion", SqlDbType.Int).Value = IDActualizacion
            sqlcmd.Parameters.Add("@opcion", SqlDbType.TinyInt).Value = 3
            ' ExecuteNonQuery needs an open connection, so the connection is opened here.
            sqlcon.Open()
            Dim filasAfectadas As Integer = sqlcmd.ExecuteNonQuery()
            Return filasAfectadas > 0
        Catch ex As Exception
            Throw New Exception("Error al tratar de guardar el ID de Actualizacion", ex)
        End Try
    End Function
    ''' <summary>
    ''' Has an empty body, so each call from the progress loops returns at once.
    ''' </summary>
    Private Sub referescarPantalla()
    End Sub

    ''' <summary>
    ''' Accepts only a bare file name. It rejects null or empty names, names where Path.GetFileName
    ''' strips a directory part (for example "..\x.dll" gives "x.dll"), and names made only of dots
    ''' such as "..". Valid names are returned unchanged.
    ''' </summary>
    Private Function nombreArchivoValido(ByVal nombre As String) As String
        If String.IsNullOrEmpty(nombre) OrElse nombre <> Path.GetFileName(nombre) OrElse nombre.Trim("."c).Length = 0 Then
            Throw New IOException("Nombre de archivo no valido: " & nombre)
        End If
        Return nombre
    End Function

#Region "Botones y Eventos"

    ''' <summary>
    ''' Double-clicking the tray icon brings the hidden form back and hides the icon again.
    ''' </summary>
    Private Sub nicActualizacion_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles nicActualizacion.MouseDoubleClick
        Try

            Me.Show()
            Me.WindowState = FormWindowState.Normal
            nicActualizacion.Visible = False
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Minimizing hides the form and shows the tray icon; the worker thread keeps running.
    ''' </summary>
    Private Sub cnfFrmAsistenteActualizacion_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Try

            If Me.WindowState = FormWindowState.Minimized Then
                Me.Visible = False
                nicActualizacion.Visible = True
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Starts the application from the updater's own folder, not from the registry path, and then
    ''' closes the wizard.
    ''' </summary>
    Private Sub btnPuntoVenta_Click(sender As System.Object, e As System.EventArgs) Handles btnPuntoVenta.Click
        Try
            Dim process1 As Object
            Dim rutaPuntoVenta As String = ""
            rutaPuntoVenta = System.IO.Directory.GetParent(Application.ExecutablePath).FullName()
            process1 = Shell(rutaPuntoVenta & "\BelvoVio.exe", AppWinStyle.NormalFocus)
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same update routine that the Shown handler starts, on the field thread.
    ''' </summary>
    Private Sub btnActualizar_Click(sender As System.Object, e As System.EventArgs) Handles btnActualizar.Click
        Try
            lHiloActualizaSistema.Start()
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so the form stays unresponsive until the application exits.
    ''' </summary>
    Private Sub btnCerrarPuntoVenta_Click(sender As System.Object, e As System.EventArgs) Handles btnCerrarPuntoVenta.Click
        Try
            cerrarPuntoDeVenta()
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shown fires once per form, so the update starts automatically on its own new thread when the
    ''' wizard first appears.
    ''' </summary>
    Private Sub cnfFrmAsistenteActualizacion_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Try

            Dim mHiloEjecutaActualizaAclicacion As New Thread(AddressOf ejecutaActualizacion)
            mHiloEjecutaActualizaAclicacion.Start()

        Catch ex As Exception
            MessageBox.Show(ex.ToString(), lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnEjecutaScript_Click(sender As System.Object, e As System.EventArgs) Handles btnEjecutaScript.Click
        Try
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "Belvovio", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Imagen_Click(sender As System.Object, e As System.EventArgs) Handles Imagen.Click

    End Sub

#End Region


End Class
