Imports System.ComponentModel
Imports System.Configuration.Install
Imports System.ServiceProcess

''' <summary>
''' RunInstaller(True) lets installation tools find and run this installer.
''' </summary>
<RunInstaller(True)> Public Class Instalador
    Inherits System.Configuration.Install.Installer

    'Installer reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de componentes de instalador
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de componentes de instalador requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de componentes de instalador.
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
    End Sub

    Private processInstaller As ServiceProcessInstaller
    Private serviceInstaller1 As ServiceInstaller

    Public Sub New()
        processInstaller = New ServiceProcessInstaller
        serviceInstaller1 = New ServiceInstaller

        'configuración del servicio 
        processInstaller.Account = ServiceAccount.LocalSystem
        ' Together with LocalSystem, the service starts at every boot without anyone logged on.
        serviceInstaller1.StartType = ServiceStartMode.Automatic
        serviceInstaller1.Description = "Actualiza BelvoVio"
        serviceInstaller1.DisplayName = "Servicio de Actualización BelvoVio"
        serviceInstaller1.ServiceName = "Servicio BelvoVio"

        'se añaden servicio e instalador a instaladores del proyecto 
        Installers.Add(serviceInstaller1)
        Installers.Add(processInstaller)

    End Sub

    ' Iniciar el servicio después de haber sido instalado
    Private Sub Instalador_AfterInstall _
        (ByVal sender As Object, _
        ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.AfterInstall

        Try
            Using service As New ServiceController
                ' Must match the ServiceName set in New, or Start targets a different service.
                service.ServiceName = "Servicio BelvoVio"
                ' A start failure is caught here, so it only shows a warning and does not undo the
                ' installation.
                service.Start()
            End Using
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "BelvoVio")
        End Try

    End Sub

End Class
