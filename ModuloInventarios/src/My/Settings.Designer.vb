Option Strict On
Option Explicit On

Namespace My

    'Configuración de la cadena de conexión que usan los TableAdapters de InventariosDS
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1;Initial Catalog=BDBelvoVio;Integrated Security=True")> _
        Public ReadOnly Property BDBelvoVioConnectionString() As String
            Get
                Return CType(Me("BDBelvoVioConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace
