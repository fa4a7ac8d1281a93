Namespace My.Resources

    'Recursos del asistente de configuración (imágenes de la forma).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("SetupWizard.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property PHEBannerEncabezadoGridTinto() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PHEBannerEncabezadoGridTinto"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _1258767232_clean() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("1258767232_clean"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
