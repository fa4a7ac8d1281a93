Partial Class VentasListadoDS
End Class
