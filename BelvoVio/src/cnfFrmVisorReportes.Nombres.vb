Partial Class cnfFrmVisorReportes

    ''' <summary>
    ''' Otros nombres con que las pantallas asignan un DataTable al reporte; todos hacen lo que prData.
    ''' </summary>
    Friend WriteOnly Property Item(ByVal nombreTabla As String) As DataTable
        Set(ByVal value As DataTable)
            prData(nombreTabla) = value
        End Set
    End Property

    Friend WriteOnly Property Reporte(ByVal nombreTabla As String) As DataTable
        Set(ByVal value As DataTable)
            prData(nombreTabla) = value
        End Set
    End Property

    Friend WriteOnly Property ReportObject(ByVal nombreTabla As String) As DataTable
        Set(ByVal value As DataTable)
            prData(nombreTabla) = value
        End Set
    End Property

    Friend WriteOnly Property DataSource(ByVal nombreTabla As String) As DataTable
        Set(ByVal value As DataTable)
            prData(nombreTabla) = value
        End Set
    End Property

    Friend WriteOnly Property prReportDataSource(ByVal nombreTabla As String) As DataTable
        Set(ByVal value As DataTable)
            prData(nombreTabla) = value
        End Set
    End Property

    Friend WriteOnly Property prReportDatSource(ByVal nombreTabla As String) As DataTable
        Set(ByVal value As DataTable)
            prData(nombreTabla) = value
        End Set
    End Property

    Friend WriteOnly Property prDataSetReporte(ByVal nombreTabla As String) As DataTable
        Set(ByVal value As DataTable)
            prData(nombreTabla) = value
        End Set
    End Property

    Friend Sub Add(ByVal nombreTabla As String, ByVal tabla As DataTable)
        prData(nombreTabla) = tabla
    End Sub

End Class
