' Extends the typed dataset's venCotizaconesCab table by handling the event raised before any of
' its rows changes.
Partial Class CotizacionesDS
    Partial Class venCotizaconesCabDataTable

        Private Sub venCotizaconesCabDataTable_venCotizaconesCabRowChanging(ByVal sender As System.Object, ByVal e As ModuloVentas.CotizacionesDS.venCotizaconesCabRowChangeEvent) Handles Me.venCotizaconesCabRowChanging

        End Sub

    End Class

End Class
