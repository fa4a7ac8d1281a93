Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), Global.System.Configuration.DefaultSettingValueAttribute("Data Source=SVR-PROD;Initial Catalog=BDBelvoVio;Integrated Security=True")> _
        Public ReadOnly Property BDBelvoVioConnectionString() As String
            Get
                Return CType(Me("BDBelvoVioConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), Global.System.Configuration.DefaultSettingValueAttribute("Data Source=SVR-PROD;Initial Catalog=BDBelvoVioProduccion;Integrated Security" & _
            "=True")> _
        Public ReadOnly Property BDBelvoVioProduccionConnectionString() As String
            Get
                Return CType(Me("BDBelvoVioProduccionConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), Global.System.Configuration.DefaultSettingValueAttribute("Data Source=svr-prod;Initial Catalog=BDBelvoVioDesarrollo;Integrated Sec" & _
            "urity=True")> _
        Public ReadOnly Property BDBelvoVioDesarrolloConnectionString() As String
            Get
                Return CType(Me("BDBelvoVioDesarrolloConnectionString"), String)
            End Get
        End Property

        'Consulta de medicamentos (Vademecum): dirección del servicio y cuenta; apuntan al sustituto de esta máquina.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8100/WCFServicemobile/wsMobile.svc/")> _
        Public ReadOnly Property VademecumServicio() As String
            Get
                Return CType(Me("VademecumServicio"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("farmacia")> _
        Public ReadOnly Property VademecumUsuarioSistema() As String
            Get
                Return CType(Me("VademecumUsuarioSistema"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("sistema-suplente")> _
        Public ReadOnly Property VademecumContraseñaSistema() As String
            Get
                Return CType(Me("VademecumContraseñaSistema"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("mostrador")> _
        Public ReadOnly Property VademecumUsuario() As String
            Get
                Return CType(Me("VademecumUsuario"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("consulta-suplente")> _
        Public ReadOnly Property VademecumContraseña() As String
            Get
                Return CType(Me("VademecumContraseña"), String)
            End Get
        End Property
    End Class
End Namespace
