Partial Class dsGenConConsultaRapida
End Class
