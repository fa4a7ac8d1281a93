Namespace Global.ProyectoBase

    ''' <summary>
    ''' Ajuste de tamaño de las formas que crean cnfFrmBase y el acceso al sistema al cargarse; no
    ''' la trae ProyectoBase y las formas sólo la construyen.
    ''' </summary>
    Friend Class clsResizeForm
    End Class

End Namespace
