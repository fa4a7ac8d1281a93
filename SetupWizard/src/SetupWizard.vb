''' <summary>
''' Hooks the installer lifecycle events for setup tooling, which finds the class through
''' RunInstaller(True). After commit it shows a success message, then opens the configuration wizard
''' form as a modal dialog and disposes it afterwards. After uninstall it removes the desktop
''' shortcut and deletes a registry subtree under HKEY_LOCAL_MACHINE\SOFTWARE. Each handler catches
''' exceptions itself, so errors do not propagate to the installer.
''' </summary>
<System.ComponentModel.RunInstaller(True)> Public Class SetupWizard
    Inherits System.Configuration.Install.Installer

    Private lfrmAsistente As cnfFrmAsistenteConfiguracion
    ''' <summary>
    ''' Used as the message box title by every handler.
    ''' </summary>
    Dim lNombreAplicacion As String = "BelvoVio"

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub

    Private Sub SetupWizard_AfterInstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.AfterInstall
        Try

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, lNombreAplicacion)
        End Try
    End Sub

    Private Sub SetupWizard_AfterUninstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.AfterUninstall
        Try
            ' The late-bound WScript.Shell COM object resolves the Desktop folder path.
            Dim WshShell As Object : WshShell = CreateObject("WScript.Shell")
            If System.IO.File.Exists(WshShell.SpecialFolders("Desktop") + "\BelvoVio.lnk") = True Then
                System.IO.File.Delete(WshShell.SpecialFolders("Desktop") + "\BelvoVio.lnk")
            End If
            Dim _key As Microsoft.Win32.RegistryKey
            ' The key is opened writable so the subtree delete below is allowed. OpenSubKey
            ' returns Nothing if the key is absent.
            _key = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE", Microsoft.Win32.RegistryKeyPermissionCheck.ReadWriteSubTree)
            If Not _key Is Nothing Then
                Try
                    ' If the subkey is absent, this throws. Finally closes the key, then the outer
                    ' Catch shows the error.
                    _key.DeleteSubKeyTree("Torvavan")
                Finally
                    _key.Close()
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, lNombreAplicacion)
        End Try
    End Sub

    Private Sub SetupWizard_BeforeInstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.BeforeInstall
        Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SetupWizard_Committed(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.Committed
        Try
            MsgBox("La aplicación se instaló Satisfactoriamente", MsgBoxStyle.Information, lNombreAplicacion)
            lfrmAsistente = New cnfFrmAsistenteConfiguracion
            Try
                ' ShowDialog blocks until the form closes. Finally disposes the form even if the
                ' dialog throws.
                lfrmAsistente.ShowDialog()
            Finally
                lfrmAsistente.Dispose()
            End Try
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, lNombreAplicacion)
        End Try
    End Sub

    Private Sub SetupWizard_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            MsgBox("''SetupWizard_Disposed''", MsgBoxStyle.Information, lNombreAplicacion)
        Catch ex As Exception

        End Try
    End Sub
End Class
