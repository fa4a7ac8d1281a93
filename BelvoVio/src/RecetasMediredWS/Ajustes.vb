Namespace My

    'Dirección del servicio web (RecetasMediredWS); apunta a esta máquina.
    Partial Friend NotInheritable Class MySettings

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8098/pharmacy.asmx")> _
        Public ReadOnly Property BelvoVio_RecetasMediredWS_Pharmacy() As String
            Get
                Return CType(Me("BelvoVio_RecetasMediredWS_Pharmacy"), String)
            End Get
        End Property
    End Class
End Namespace
