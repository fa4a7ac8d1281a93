' Turns the per-column filter texts typed into a ComponentOne TrueDBGrid into one DataView
' RowFilter expression. It applies that expression to the table's default view and returns it.
' Each filtered column becomes a condition joined with AND, and the condition's form is chosen
' from the column's .NET type.
Imports C1.Win.C1TrueDBGrid
Imports C1.Win.C1Input
Imports System
Imports System.Windows.Forms
Imports System.Data
Imports System.Text

Public Class ManejoTDBG

    Public Function PP_FiltrarGridsPorTextCaptura(ByRef grdGridFunc As C1.Win.C1TrueDBGrid.C1TrueDBGrid, _
                                             ByRef dtTablaFunc As DataTable) As String
        Try
            Dim StrBuilder As New StringBuilder
            Dim bandera As Boolean = False
            Dim columna As C1DataColumn
            'Filtar la tabla
            For Each columna In grdGridFunc.Columns
                ' Columns with empty filter text add nothing to the expression.
                If columna.FilterText.Length > 0 Then
                    If StrBuilder.Length > 0 Then StrBuilder.Append(" AND ")
                    ' saber el tipo del datafield
                    Select Case Type.GetTypeCode(dtTablaFunc.Columns(columna.DataField).DataType)
                        Case TypeCode.String
                            ' Text columns match anywhere: typing ab gives [Col] LIKE '*ab*'.
                            ' Single quotes are doubled so the literal stays closed.
                            StrBuilder.Append("[" & columna.DataField & "] LIKE '*" & columna.FilterText.Replace("'", "''") & "*'")
                        Case TypeCode.Boolean
                            StrBuilder.Append("[" & columna.DataField & "] = '" & columna.FilterText.Replace("'", "''") & "'")
                        Case TypeCode.DateTime
                            ' A valid date is rewritten with the column's NumberFormat, so the
                            ' comparison text uses the grid's display format.
                            If IsDate(columna.FilterText) Then
                                Dim strFormatoAntes As String = columna.NumberFormat
                                Dim f_fecha As System.DateTime = DateTime.Parse(columna.FilterText)
                                Dim fecha As String = f_fecha.ToString(strFormatoAntes)
                                StrBuilder.Append("[" & columna.DataField & "] = '" & fecha & "'")
                            Else
                                ' An always-true term stands in for unusable input and keeps the
                                ' AND chain well formed.
                                StrBuilder.Append("'1' = '1'")
                            End If
                        Case Else
                            If IsNumeric(columna.FilterText) Then
                                StrBuilder.Append("[" & columna.DataField & "] = '" & columna.FilterText & "'")
                            Else
                                StrBuilder.Append("'1' = '1'")
                            End If
                    End Select
                End If
            Next
            ' When no column has filter text the expression is empty, which clears any earlier
            ' filter on the view.
            If Not (bandera) Then
                ' si no encontró información no mostrar nada
                dtTablaFunc.DefaultView.RowFilter = StrBuilder.ToString
            End If
            Return StrBuilder.ToString
        Catch ex As Exception
            Throw New Exception("Error al tratar generar el filtrado en la información del grid.", ex)
        End Try
    End Function

End Class
