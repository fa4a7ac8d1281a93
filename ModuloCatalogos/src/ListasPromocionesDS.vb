Partial Class ListasPromocionesDS
End Class
