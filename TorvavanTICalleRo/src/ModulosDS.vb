Partial Public Class ModulosDS
End Class
