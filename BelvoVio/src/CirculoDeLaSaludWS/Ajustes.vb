Namespace My

    'Dirección del servicio web (CirculoDeLaSaludWS); apunta a esta máquina.
    Partial Friend NotInheritable Class MySettings

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8105/WSCirculodelaSalud.asmx")> _
        Public ReadOnly Property BelvoVio_CirculoDeLaSaludWS_WSCirculodelaSalud() As String
            Get
                Return CType(Me("BelvoVio_CirculoDeLaSaludWS_WSCirculodelaSalud"), String)
            End Get
        End Property
    End Class
End Namespace
