' Extends the typed DataSet's table with a handler that sees each column edit before the new value
' is committed.
Partial Public Class DevolucionesDS
    Partial Public Class DevolucionDTDataTable
        Private Sub DevolucionDTDataTable_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            ' Matching by column name singles out edits to the Cantidad column from all other
            ' columns.
            If (e.Column.ColumnName = Me.CantidadColumn.ColumnName) Then
            End If
        End Sub
    End Class
End Class
