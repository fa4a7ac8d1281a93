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

        'Direcciones de los servicios web; app.config las apunta a esta máquina.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://licencias.example/wslicenciamiento/service1.svc")> _
        Public ReadOnly Property BelvoVio_ServicioLicencias_Service1() As String
            Get
                Return CType(Me("BelvoVio_ServicioLicencias_Service1"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8097/v2/POService.svc")> _
        Public ReadOnly Property BelvoVio_NoMasTickets_TicketOnlineService() As String
            Get
                Return CType(Me("BelvoVio_NoMasTickets_TicketOnlineService"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://wsactualizacion.belvovio.example/wsproduccion/wsActualizacion.asmx")> _
        Public ReadOnly Property BelvoVioUpdater_ActualizacionWS_wsActualizacion() As String
            Get
                Return CType(Me("BelvoVioUpdater_ActualizacionWS_wsActualizacion"), String)
            End Get
        End Property

        'Consulta de recetas de SALUTIS (cajFrmCapturaVentas)
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8099/RecetasServlet/GetRecetasServlet")> _
        Public ReadOnly Property BelvoVio_RecetasSALUTIS() As String
            Get
                Return CType(Me("BelvoVio_RecetasSALUTIS"), String)
            End Get
        End Property

        'Dirección que prueban mdiFrmMenu y cnfFrmConfiguracionGeneral (HayConexion) antes de llamar al servicio de licencias
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8096/")> _
        Public ReadOnly Property BelvoVio_PruebaConexion() As String
            Get
                Return CType(Me("BelvoVio_PruebaConexion"), String)
            End Get
        End Property
    End Class
End Namespace
