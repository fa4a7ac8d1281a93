Partial Class DepartamentosDS

    Partial Public Class DepartamentosDTDataTable

    End Class
End Class
