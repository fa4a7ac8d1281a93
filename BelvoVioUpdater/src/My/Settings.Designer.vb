Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'Dirección del servicio de actualizaciones; app.config la apunta a esta máquina.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://wsactualizacion.belvovio.example/wsproduccion/wsActualizacion.asmx")> _
        Public ReadOnly Property BelvoVioUpdater_ActualizacionWS_wsActualizacion() As String
            Get
                Return CType(Me("BelvoVioUpdater_ActualizacionWS_wsActualizacion"), String)
            End Get
        End Property
    End Class
End Namespace
