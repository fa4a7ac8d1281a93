Partial Class ResumenDiarioDS
End Class
