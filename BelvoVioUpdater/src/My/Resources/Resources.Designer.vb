Namespace My.Resources

    'Recursos del actualizador (imágenes del asistente).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BelvoVioUpdater.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property PHEBannerEncabezadoGridTinto() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PHEBannerEncabezadoGridTinto"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property system_software_update() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("system_software_update"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
