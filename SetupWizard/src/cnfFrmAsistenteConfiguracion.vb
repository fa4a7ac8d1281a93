' Runs a setup wizard form. On first display it rebuilds a desktop shortcut to the executable next
' to the wizard. On accept it starts a folder-sharing command script chosen by Windows version and
' process bitness, then optionally restores the database into the local SQLEXPRESS instance and
' reconfigures the sa login and authentication mode through ejecutaScript. The lCerrarAplicacion
' flag links the accept handler to FormClosing: only a completed accept closes the form without
' asking for confirmation.
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Data.SqlClient
Imports System.IO
Imports Microsoft.Win32
Imports IWshRuntimeLibrary

Public Class cnfFrmAsistenteConfiguracion

    ''' <summary>
    ''' Caption used for every message box the form shows.
    ''' </summary>
    Private lNombreAplicacion As String = "BelvoVio"
    ''' <summary>
    ''' Folder holding the wizard executable. Both Shown and the accept handler fill it before
    ''' building paths from it.
    ''' </summary>
    Private lRutaGeneral As String = ""
    ''' <summary>
    ''' Stays False until the accept handler finishes, so FormClosing asks the user before letting
    ''' them leave.
    ''' </summary>
    Private lCerrarAplicacion As Boolean = False
    Private WshShell As WshShellClass
    Private So_Info As OperatingSystem

    ''' <summary>
    ''' Locks the product options in the checked state so the user cannot clear them, and hides the
    ''' server combo and the payment-centre option. A failure during designer initialization is
    ''' shown rather than thrown.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            chkPagatodo.Checked = True
            chkPagatodo.Enabled = False
            chkLDI.Checked = True
            chkLDI.Enabled = False
            chkCentroPagos.Checked = True
            chkCentroPagos.Enabled = False

            cboServidores.Visible = False
            chkCentroPagos.Visible = False

            chkSentinel.Checked = True
            chkSentinel.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.ToString, lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Runs a whole batch on a new connection and returns True only when ExecuteNonQuery reports a
    ''' nonzero count. The -1 that ADO.NET returns for batches with no counted rows therefore counts
    ''' as success, while 0 returns False. On SQL or other errors it stores the text in mensaje and
    ''' falls out of the Try, so the function returns False. The outer handler wraps only failures
    ''' from building the connection itself.
    ''' </summary>
    Public Function ejecutaScript(ByVal script As String, _
                         ByVal cadenaConexion As String, _
                         ByRef mensaje As String) As Boolean
        Try
            Dim registrosAfectados As Integer
            Dim dato As String = String.Empty

            Dim cnn As SqlConnection = New SqlConnection(cadenaConexion)
            Dim cmd As SqlCommand
            Try
                cnn.Open()
                cmd = New SqlCommand(script, cnn)
                ' Allows up to 120 seconds, because the restore and login batches can run long.
                cmd.CommandTimeout = 120

                Me.Cursor = Cursors.WaitCursor
                registrosAfectados = cmd.ExecuteNonQuery()
                Me.Cursor = Cursors.Default

                cnn.Close()
                Return (registrosAfectados <> 0)
            Catch ex As SqlException
                mensaje = ex.Message
            Catch ex As Exception
                mensaje = "No SQL - " & ex.Message
            Finally
                If (cnn.State = ConnectionState.Open) Then
                    cnn.Close()
                End If
                ' Resets the cursor on every path, because an exception may skip the reset after
                ' ExecuteNonQuery.
                Me.Cursor = Cursors.Default
            End Try
        Catch ex As Exception
            Throw New Exception("Error al conectarse al Servidor", ex)
        End Try
    End Function

    ''' <summary>
    ''' Reports whether the registry lists an instance named SQLEXPRESS. A 64-bit process reads the
    ''' Wow6432Node view and a 32-bit one reads the native key. A missing key returns False, while a
    ''' missing InstalledInstances value makes the loop fail and is rethrown wrapped.
    ''' </summary>
    Private Function existeSQLExpress() As Boolean
        Dim RegistroSQL As RegistryKey
        Dim InstalledInstances() As String
        Dim instancia As String
        Try
            RegistroSQL = Microsoft.Win32.Registry.LocalMachine
            If IntPtr.Size = 8 Then
                RegistroSQL = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\Microsoft SQL Server", False)
            ElseIf IntPtr.Size = 4 Then
                RegistroSQL = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Microsoft SQL Server", False)
            End If

            If RegistroSQL Is Nothing Then
                Return False
            End If

            InstalledInstances = DirectCast(RegistroSQL.GetValue("InstalledInstances"), String())
            For Each instancia In InstalledInstances
                If instancia = "SQLEXPRESS" Then
                    Return True
                End If
            Next
            Return False
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener las instancias de SQL Server", ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the all-users application data folder. Registry lookup errors are rethrown wrapped
    ''' in a message about the connection files.
    ''' </summary>
    Private Function obtenerRutaInstalacion() As String
        Dim lRutaXMLConexion As String
        Dim Registro As RegistryKey
        Try
            Registro = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Torvavan\BelvoVio", False)
            If Registro Is Nothing Then
                lRutaXMLConexion = ""
            Else
                If (Registro.GetValue("Ruta_Instalacion") Is Nothing) Then
                    lRutaXMLConexion = ""
                Else
                    lRutaXMLConexion = CStr(Registro.GetValue("Ruta_Instalacion"))
                End If
            End If

            lRutaXMLConexion = My.Computer.FileSystem.SpecialDirectories.AllUsersApplicationData
            Return lRutaXMLConexion
        Catch ex As Exception
            Throw New Exception("Error al tratar de obtener la ruta de los archivos de conexion", ex)
        End Try
    End Function

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Try
            Dim Proceso As Object
            Dim lProcedimientoInstalacion As Process
            Dim archivo As String
            Dim Script As String
            Dim mensaje As String = ""
            Dim Sh = CreateObject("WScript.Shell")

            lRutaGeneral = My.Application.Info.DirectoryPath

            ' Late-bound Object, so startinfo and Start are resolved at run time. Major version 5
            ' picks the XP scripts and 6 picks the others, with a 64 or 32 suffix from the pointer
            ' size. Any other major version leaves FileName empty, so Start throws, the outer
            ' handler shows the error, and the wizard stays open.
            Proceso = New Process
            So_Info = System.Environment.OSVersion
            If (So_Info.Version.Major = 5) Then
                If IntPtr.Size = 8 Then
                    Proceso.startinfo.FileName = lRutaGeneral + "\compartirDirectorio64XP.cmd"
                Else
                    Proceso.startinfo.FileName = lRutaGeneral + "\compartirDirectorio32XP.cmd"
                End If
            ElseIf (So_Info.Version.Major = 6) Then
                If IntPtr.Size = 8 Then
                    Proceso.startinfo.FileName = lRutaGeneral + "\compartirDirectorio64.cmd"
                Else
                    Proceso.startinfo.FileName = lRutaGeneral + "\compartirDirectorio32.cmd"
                End If
            End If
            Proceso.Start()


            If chkBaseDatos.Checked = True Then
                MessageBox.Show("Se va a instalar la Base de Datos, espere un momento por favor ", lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                lblMensaje.Text = "Espere por favor...Instalando la Base de Datos"
                Me.Refresh()
                'conectar con la BD master
                Dim conectar = "Data Source=(LOCAL)\SQLEXPRESS;Integrated Security=True;Initial Catalog=master"
                ' Drops any existing database, recreates it and restores it from the backup under
                ' the install folder. Single quotes in the path are doubled for the T-SQL literal,
                ' so C:\O'Neil becomes C:\O''Neil.
                Script = "USE master;IF EXISTS (SELECT * FROM sysdatabases WHERE NAME = 'BDBelvoVio')" & _
                    "DROP DATABASE BDBelvoVio;" & _
                    "CREATE DATABASE BDBelvoVio;" & _
                    "RESTORE DATABASE BDBelvoVio FROM DISK = '" & Replace(lRutaGeneral, "'", "''") & "\BaseDatos\BDBelvoVio.bak' WITH REPLACE;"

                Me.Cursor = Cursors.WaitCursor
                ' A failed restore only warns and the steps below still run. mensaje is the same
                ' variable reused by every later script call.
                If ejecutaScript(Script, conectar, mensaje) Then
                    MessageBox.Show("Base de Datos creada correctamente", lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("No se pudo instalar la Base de Datos - " & mensaje, lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                lblMensaje.Text = "Espere por favor...Configurando la Base de Datos"
                Me.Refresh()

                'desbloqueamos el usuario de SA de SQL
                Script = " USE[master]; " & _
                        "ALTER LOGIN [sa] WITH DEFAULT_DATABASE=[master], DEFAULT_LANGUAGE=[Español], CHECK_EXPIRATION=OFF, CHECK_POLICY=ON;" & _
                        "ALTER LOGIN [sa] WITH PASSWORD=N'SA_PASSWORD_PLACEHOLDER'; " & _
                        "ALTER LOGIN [sa] ENABLE;"
                If Not ejecutaScript(Script, conectar, mensaje) Then
                    MessageBox.Show("No se pudo Configurar el usuario sa - " & mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                'Habilitar los login al usuario de SA de SQL
                Script = "exec xp_instance_regwrite N'HKEY_LOCAL_MACHINE', N'Software\Microsoft\MSSQLServer\MSSQLServer', N'LoginMode', REG_DWORD, 2"
                If Not ejecutaScript(Script, conectar, mensaje) Then
                    MessageBox.Show("No se pudo habilitar el inicio de sesión del usuario sa - " & mensaje, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

                lProcedimientoInstalacion = New Process

                archivo = lRutaGeneral & "\BaseDatos\comandosSQL.cmd"

                lProcedimientoInstalacion.StartInfo.FileName = archivo
                ' Passes the feature XML and the log path as two quoted arguments, so install
                ' folders that contain spaces stay single arguments.
                lProcedimientoInstalacion.StartInfo.Arguments = """" & lRutaGeneral & "\BaseDatos\caracteristicasSQL.xml"" """ & _
                    lRutaGeneral & "\BaseDatos\features.log"""

                lProcedimientoInstalacion.Start()

                'Sleep de 25 segundos
                System.Threading.Thread.Sleep(25000)
                Me.Cursor = Cursors.Default
            End If


            lblMensaje.Text = ""


            ' Set before Close so FormClosing lets the form close without the confirmation prompt.
            lCerrarAplicacion = True
            Me.Close()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.ToString, lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Checks that the local SQLEXPRESS instance accepts a Windows-authenticated connection on
    ''' master by opening and closing one. Success is silent and only a failure is reported.
    ''' </summary>
    Private Sub btnVerificarServidorSQL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim cnn As SqlConnection
        Dim nombreEquipo As String = ""
        Try
            nombreEquipo = My.Computer.Name
            cnn = New SqlConnection("Data Source = " & nombreEquipo & "\SQLEXPRESS; Initial Catalog = master; Integrated Security = True")
            cnn.Open()
            cnn.Close()

        Catch ex As Exception
            MessageBox.Show(ex.ToString, lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Unless setup has completed, any answer other than Yes cancels the close. No and Cancel both
    ''' keep the form open, and Cancel is the default button.
    ''' </summary>
    Private Sub cnfFrmAsistenteConfiguracion_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If lCerrarAplicacion = False Then
                If (MessageBox.Show("Si sale del asistente de configuración no estará instalado el Sistema adecuadamente" & vbCrLf & _
                                    "¿Desea salir del asistente?", _
                                    lNombreAplicacion, MessageBoxButtons.YesNoCancel, _
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) <> Windows.Forms.DialogResult.Yes) Then
                    e.Cancel = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, lNombreAplicacion, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes any existing desktop shortcut and creates a fresh one that points at the executable
    ''' and icon in the wizard folder. Deleting a file that does not exist does not throw, and any
    ''' other error is swallowed so the wizard still opens.
    ''' </summary>
    Private Sub cnfFrmAsistenteConfiguracion_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim shortcut As IWshShortcut
        Dim Sh As Object
        Try
            Sh = CreateObject("WScript.Shell")

            lRutaGeneral = My.Application.Info.DirectoryPath

            File.Delete(Sh.SpecialFolders("Desktop") + "\BelvoVio.lnk")
            WshShell = New WshShellClass
            shortcut = CType(WshShell.CreateShortcut(Sh.SpecialFolders("Desktop") + "\BelvoVio.lnk"), IWshRuntimeLibrary.IWshShortcut)
            shortcut.TargetPath = lRutaGeneral & "\BelvoVio.Exe"
            shortcut.Description = "Inicia el sistema BelvoVio"
            shortcut.IconLocation = lRutaGeneral & "\favicon.ico"
            shortcut.Save()
        Catch ex As Exception

        End Try

    End Sub

End Class
